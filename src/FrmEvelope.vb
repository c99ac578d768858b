''' <summary>
''' Lets the user tick client rows in a grid and print one address page per ticked row, or print a
''' fixed page with a chosen number of copies. On load the grid is filled with a client lookup. The
''' Button1 handler copies each ticked row's name and address cells into form fields and then prints
''' a document whose PrintPage handler Rel draws those fields. The Button2 handler checks the copies
''' box and calls Imprimir_FornecedoresCopias, which prints RelCOPIAS with that count as printer
''' copies. The fields are shared state: they must be filled before Print runs, and RelCOPIAS reads
''' the city and state left by the last address page printed.
''' </summary>
Public Class FrmEvelope
    ''' <summary>
    ''' Supplies the client lookup that fills the grid on load.
    ''' </summary>
    Dim cr As New Configuracoes
    ''' <summary>
    ''' This field and the five below are refilled for each ticked row by Button1_Click and read by
    ''' Rel; Strcidade and Struf are also read by RelCOPIAS, so they are empty until an address page
    ''' has been printed.
    ''' </summary>
    Dim Strnome As String
    Dim strEndereco As String
    Dim Strbairro As String
    Dim Strcep As String
    Dim Strcidade As String
    Dim Struf As String
    Dim RelatorioTitulo As String
    Dim LinhasPorPagina As Single = 0
    Dim PosicaoDaLinha As Single = 0
    ''' <summary>
    ''' Relatorio resets this to 0 at the start of each page and adds one for each row it draws.
    ''' </summary>
    Dim LinhaAtual As Integer = 0
    Dim PaginaActual As Integer = 0
    ''' <summary>
    ''' With PageUnit set to millimetres in the PrintPage handlers, this pen draws 0.5 mm lines.
    ''' </summary>
    Dim CanetaDaImpressora As Pen = New Pen(Color.Black, 0.5)
    ''' <summary>
    ''' The fonts are created once per form and shared by every PrintPage handler; their sizes are
    ''' in points, so they print at the same size whatever PageUnit is set.
    ''' </summary>
    Dim FonteNegrito As Font = New Font("Arial", 9, FontStyle.Bold)
    Dim FonteLOGONegrito As Font = New Font("Arial", 14, FontStyle.Bold)
    Dim FonteLOGO As Font = New Font("Arial", 11, FontStyle.Bold)
    Dim FontePeldavio As Font = New Font("Arial", 7, FontStyle.Regular)
    Dim Fonte12 As Font = New Font("Arial", 10, FontStyle.Regular)
    Dim FonteNegritoMenor As Font = New Font("Arial", 7, FontStyle.Bold)
    Dim FonteTitulo As Font = New Font("Arial", 15, FontStyle.Bold)
    Dim FonteRodape As Font = New Font("Arial", 7)
    Dim FonteNormal As Font = New Font("Arial", 9)
    Dim EspacoEntreLinhas As Font = New Font("Arial", 15)
    Dim paginaAtual As Integer = 1
    Private Sub FrmEvelope_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The client id is taken as text from the main MDI form's label and passed on unchanged.
        Dim IdCliente = MdiPrincipal.lblIdCliente.Text

        ' The grid's columns come from the returned TbCliente table, so the cell indexes used
        ' elsewhere in this form (0 for the tick, 4, 6–9 and 13 for the address) depend on that
        ' column order.
        gvCliente.DataSource = cr.BuscaCliente(IdCliente).TbCliente

        ' Only visibility changes, so hidden cells can still be read by index when printing.
        gvCliente.Columns(1).Visible = False
        gvCliente.Columns(2).Visible = False
        gvCliente.Columns(3).Visible = False
        gvCliente.Columns(5).Visible = False
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' Sets every row's tick cell to True, which Button1_Click then reads with CBool.
        For Each linhaCliente As DataGridViewRow In Me.gvCliente.Rows
            linhaCliente.Cells(0).Value = True
        Next
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        ' Clearing to False makes Button1_Click skip every row.
        For Each linhaCliente As DataGridViewRow In Me.gvCliente.Rows
            linhaCliente.Cells(0).Value = False
        Next
    End Sub

    Private Sub Imprimir_FornecedoresCopias()
        ' This parse sits outside the Try, so bad text would not be caught here; Button2_Click
        ' parses first for that reason. For example, "3" gives three copies.
        Dim nro As Integer = CType(TXTCOPIAS.Text, Integer)
        Try
            Dim Documento As New System.Drawing.Printing.PrintDocument

            ' RelCOPIAS draws the whole page and never sets HasMorePages, so each copy is a single
            ' page.
            AddHandler Documento.PrintPage, AddressOf Me.RelCOPIAS

            ' PaperSize is measured in hundredths of an inch: 827 × 1169 is 8.27 × 11.69 in, about
            ' 210 × 297 mm.
            Dim size As New System.Drawing.Printing.PaperSize("Custom Paper Size", 827, 1169)

            Dim Visualizar As New PrintPreviewDialog

            With Visualizar
                .Document = Documento
                .Text = RelatorioTitulo
            End With


            ' The printer repeats the page nro times, so the handler draws it only once.
            Documento.PrinterSettings.Copies = nro
            Documento.DefaultPageSettings.PaperSize = size
            ' Print raises PrintPage before it returns, sending the page to the default printer
            ' because PrinterSettings only has Copies changed.
            Documento.Print()

        Catch Erro As Exception
            ' Printing errors are shown in a message box instead of propagating to the button
            ' handler.
            MsgBox(Erro.Message.ToString)
        End Try
    End Sub

    Private Sub RelCOPIAS(sender As Object, e As Printing.PrintPageEventArgs)
        ' All coordinates and sizes below are in millimetres.
        e.Graphics.PageUnit = GraphicsUnit.Millimeter

        Dim y As Single = 10.0  'Parte superior da folha
        y = y
        ' Upper box from 10 to 100 mm down, 195 mm wide.
        e.Graphics.DrawRectangle(CanetaDaImpressora, 5, y, 195, 90)
        ' The lower box spans 145 to 215 mm. ypos then moves up 25 to 120, so the heading and
        ' contact lines (120, 126, 129, 132) sit above that box.
        Dim ypos As Single = 145

        Dim col As Single = 2
        e.Graphics.DrawRectangle(CanetaDaImpressora, 5, ypos, 195, 70)
        ypos -= 25
        e.Graphics.DrawString("EXEMPLO SOLUCOES", FonteLOGONegrito, Brushes.Black, 5, ypos, New StringFormat)
        ' The logo is read from a fixed disk path on every page, and FromFile throws if the file
        ' is missing. Using disposes the image once it has been drawn.
        Using imgLogo As Image = Image.FromFile("C:\LogoSYS\logo.jpg")
            e.Graphics.DrawImage(imgLogo, 120, ypos)
        End Using
        ypos += 6
        e.Graphics.DrawString("www.exemplo.example", FonteRodape, Brushes.Black, 6, ypos, New StringFormat)
        ypos += 3
        e.Graphics.DrawString("Tel.:(00)0000-0000 - (00)0000-0001", FonteRodape, Brushes.Black, 6, ypos, New StringFormat)
        ypos += 3
        e.Graphics.DrawString("vendas@exemplo.example", FonteRodape, Brushes.Black, 6, ypos, New StringFormat)
        ypos += 3
        ' Y2 = 135 + 30 = 165, inside the lower box. The list lines fall at 165, 168, 171, 174 and
        ' 177.
        Dim Y2 As Single = ypos + 30
        Dim X2 As Single = 241.66
        Using imgSelo As Image = Image.FromFile("C:\LogoSYS\selo1.jpg")
            e.Graphics.DrawImage(imgSelo, 120, Y2)
        End Using
        ypos += 6
        e.Graphics.DrawString("- Sistema Administrativo", Fonte12, Brushes.Black, 20, Y2, New StringFormat)
        Y2 += 3
        e.Graphics.DrawString("- Sistema Comercial", Fonte12, Brushes.Black, 20, Y2, New StringFormat)
        Y2 += 3
        ' Concatenating an unset city or state with + adds nothing, so the line prints without
        ' them.
        e.Graphics.DrawString("- Sistema para Transportadora Carga e Urbano  " + Strcidade + " " + Struf, Fonte12, Brushes.Black, 20, Y2, New StringFormat)
        Y2 += 3
        e.Graphics.DrawString("- Comercio Eletrônico  " + Strcidade + "  " + Struf, Fonte12, Brushes.Black, 20, Y2, New StringFormat)
        Y2 += 3
        e.Graphics.DrawString("- Mala Direta  " + Strcidade + "  " + Struf, Fonte12, Brushes.Black, 20, Y2, New StringFormat)


        ' ypos goes from 141 to 231, giving a box from 231 to 271. The sender lines then fall at
        ' 276, 279 and 282, a rule at 286, the footer at 294 and a last rule at 297.
        ypos += 90
        e.Graphics.DrawRectangle(CanetaDaImpressora, 5, ypos, 195, 40)
        ypos += 45
        e.Graphics.DrawString("Remetente: EXEMPLO SOLUCOES", FonteRodape, Brushes.Black, 5, ypos, New StringFormat)
        ypos += 3
        e.Graphics.DrawString("www.exemplo.example", FonteRodape, Brushes.Black, 20, ypos, New StringFormat)
        ypos += 3
        e.Graphics.DrawString("vendas@exemplo.example", FonteRodape, Brushes.Black, 20, ypos, New StringFormat)
        ypos += 4
        e.Graphics.DrawLine(CanetaDaImpressora, 195, ypos, 5, ypos)
        ypos += 5
        ypos += 3
        e.Graphics.DrawString("PrideLor - Sistema de Gestão Administrativa  - Exemplo Solucoes (00)0000.0000", FonteRodape, Brushes.Black, 5, ypos, New StringFormat)
        ypos += 3
        e.Graphics.DrawLine(CanetaDaImpressora, 195, ypos, 5, ypos)
    End Sub

    ''' <summary>
    ''' Address page for one client. The layout is that of RelCOPIAS with 200 mm wide boxes and no
    ''' logo, and the recipient lines come from the fields set by Button1_Click.
    ''' </summary>
    Private Sub Rel(sender As Object, e As Printing.PrintPageEventArgs)
        e.Graphics.PageUnit = GraphicsUnit.Millimeter

        Dim y As Single = 10.0  'Parte superior da folha
        y = y
        e.Graphics.DrawRectangle(CanetaDaImpressora, 5, y, 200, 90)
        Dim ypos As Single = 145

        Dim col As Single = 2
        e.Graphics.DrawRectangle(CanetaDaImpressora, 5, ypos, 200, 70)
        ypos -= 25
        e.Graphics.DrawString("EXEMPLO SOLUCOES", FonteLOGONegrito, Brushes.Black, 5, ypos, New StringFormat)
        ypos += 6
        e.Graphics.DrawString("www.exemplo.example", FonteRodape, Brushes.Black, 6, ypos, New StringFormat)
        ypos += 3
        e.Graphics.DrawString("Tel.:(00)0000-0000 - (00)0000-0001", FonteRodape, Brushes.Black, 6, ypos, New StringFormat)
        ypos += 3
        e.Graphics.DrawString("vendas@exemplo.example", FonteRodape, Brushes.Black, 6, ypos, New StringFormat)
        ypos += 3
        Dim Y2 As Single = ypos + 30
        Dim X2 As Single = 241.66
        Using imgSelo As Image = Image.FromFile("C:\LogoSYS\selo1.jpg")
            e.Graphics.DrawImage(imgSelo, 130, Y2)
        End Using
        ypos += 6
        ' Name, address and postcode line are drawn at Y2 = 165, 168 and 171, to the left of the
        ' seal image at 130 mm.
        e.Graphics.DrawString(Strnome, FonteNormal, Brushes.Black, 30, Y2, New StringFormat)
        Y2 += 3
        e.Graphics.DrawString(strEndereco, FonteNormal, Brushes.Black, 30, Y2, New StringFormat)
        Y2 += 3
        ' For example, postcode "01000-000", city "X" and state "SP" print "01000-000 - X - SP".
        e.Graphics.DrawString(Strcep + " - " + Strcidade + " - " + Struf, FonteNormal, Brushes.Black, 30, Y2, New StringFormat)


        ypos += 90
        e.Graphics.DrawRectangle(CanetaDaImpressora, 5, ypos, 200, 40)
        ypos += 45
        e.Graphics.DrawString("Remetente: EXEMPLO SOLUCOES", FonteRodape, Brushes.Black, 5, ypos, New StringFormat)
        ypos += 3
        e.Graphics.DrawString("www.exemplo.example", FonteRodape, Brushes.Black, 20, ypos, New StringFormat)
        ypos += 3
        e.Graphics.DrawString("vendas@exemplo.example", FonteRodape, Brushes.Black, 20, ypos, New StringFormat)
        ypos += 4
        e.Graphics.DrawLine(CanetaDaImpressora, 200, ypos, 5, ypos)
        ypos += 5
        ypos += 3
        e.Graphics.DrawString("PrideLor - Sistema de Gestão Administrativa  - Exemplo Solucoes (00)0000.0000", FonteRodape, Brushes.Black, 5, ypos, New StringFormat)
        ypos += 3
        e.Graphics.DrawLine(CanetaDaImpressora, 200, ypos, 5, ypos)
    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Each ticked row gets its own document and Print call, so three ticked rows make three
        ' separate jobs.
        For Each linhaCliente As DataGridViewRow In Me.gvCliente.Rows
            ' Rows whose tick cell was never set hold Nothing and are skipped; AndAlso keeps CBool
            ' from running on them.
            If linhaCliente.Cells(0).Value IsNot Nothing AndAlso CBool(linhaCliente.Cells(0).Value) Then
                ' These fields must be set before Print, because Rel reads them during PrintPage,
                ' which runs before Print returns. A DBNull in any of these cells becomes
                ' empty text.
                Strnome = Convert.ToString(linhaCliente.Cells(4).Value)
                strEndereco = Convert.ToString(linhaCliente.Cells(6).Value)
                Strbairro = Convert.ToString(linhaCliente.Cells(7).Value)
                Strcep = Convert.ToString(linhaCliente.Cells(13).Value)
                Strcidade = Convert.ToString(linhaCliente.Cells(8).Value)
                Struf = Convert.ToString(linhaCliente.Cells(9).Value)

                Try
                    Dim Documento As New System.Drawing.Printing.PrintDocument

                    ' No paper size or copy count is set, so the printer defaults apply.
                    AddHandler Documento.PrintPage, AddressOf Me.Rel

                    Dim Visualizar As New PrintPreviewDialog

                    With Visualizar
                        .Document = Documento
                        .Text = RelatorioTitulo
                    End With

                    Documento.Print()
                Catch Erro As Exception
                    MsgBox(Erro.Message.ToString)
                End Try

            End If
        Next
    End Sub

    Private Sub Imprimir_Fornecedores()
        Try
            ' Builds a document drawn by Relatorio and sends it to the default printer, showing
            ' any error in a message box.
            Dim Documento As New System.Drawing.Printing.PrintDocument
            AddHandler Documento.PrintPage, AddressOf Me.Relatorio

            Dim size As New System.Drawing.Printing.PaperSize("Custom Paper Size", 210, 297)

            Dim Visualizar As New PrintPreviewDialog

            With Visualizar
                .Document = Documento
                .Text = RelatorioTitulo
            End With

            Documento.Print()
            Documento.DefaultPageSettings.PaperSize = size
        Catch Erro As Exception
            MsgBox(Erro.Message.ToString)
        End Try
    End Sub

    Private Sub Relatorio(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)
        e.Graphics.PageUnit = GraphicsUnit.Millimeter

        Dim y As Single = e.MarginBounds.Top   ' PARTE SUPERIOR DA FOLHA
        Dim x As Single = e.MarginBounds.Right    ' PARTE DIREITA
        Dim yMarginBound As Single = e.MarginBounds.Bottom ' PARTE INFERIOR
        Dim xMarginBound As Single = e.MarginBounds.Left  ' PARTE ESQUERDA

        ' Reset here because the handler runs once per printed page.
        LinhaAtual = 0

        ' Each row whose tick cell holds a value, True or False, gets the same fixed template with
        ' placeholder text at the same coordinates; no row values are read.
        For Each linhaCliente As DataGridViewRow In Me.gvCliente.Rows
            If linhaCliente.Cells(0).Value IsNot Nothing Then
                ' The box spans 160 to 230 mm, and the heading sits 25 mm above it at 135.
                Dim ypos As Single = 160

                Dim col As Single = 2


                e.Graphics.DrawRectangle(CanetaDaImpressora, 5, ypos, 200, 70)
                ypos -= 25
                e.Graphics.DrawString("EXEMPLO SOLUCOES", FonteLOGONegrito, Brushes.Black, 5, ypos, New StringFormat)
                ypos += 6
                e.Graphics.DrawString("www.exemplo.example", FonteRodape, Brushes.Black, 6, ypos, New StringFormat)
                ypos += 3
                e.Graphics.DrawString("Tel.:(00)0000-0000  -  Fax(00)0000-0001", FonteRodape, Brushes.Black, 6, ypos, New StringFormat)
                ypos += 3
                e.Graphics.DrawString("contato@exemplo.example", FonteRodape, Brushes.Black, 6, ypos, New StringFormat)
                ypos += 3
                Dim Y2 As Single = ypos + 30
                Dim X2 As Single = 241.66
                e.Graphics.DrawImage(Image.FromFile("C:\LogoSYS\selo1.jpg"), 130, Y2)
                ypos += 6
                e.Graphics.DrawString("Nome", FonteNormal, Brushes.Black, 30, Y2, New StringFormat)
                Y2 += 3
                e.Graphics.DrawString("endereco", FonteNormal, Brushes.Black, 30, Y2, New StringFormat)
                Y2 += 3
                e.Graphics.DrawString("cep - cidade - uf", FonteNormal, Brushes.Black, 30, Y2, New StringFormat)
                ypos += 90
                e.Graphics.DrawRectangle(CanetaDaImpressora, 5, ypos, 200, 40)
                ypos += 45
                e.Graphics.DrawString("Remetente: Exemplo Solucoes", FonteRodape, Brushes.Black, 5, ypos, New StringFormat)
                ypos += 3
                e.Graphics.DrawString("Rua Exemplo 100", FonteRodape, Brushes.Black, 20, ypos, New StringFormat)
                ypos += 3
                e.Graphics.DrawString("00000-000 - CIDADE EXEMPLO - UF:", FonteRodape, Brushes.Black, 20, ypos, New StringFormat)
                ypos += 4
                e.Graphics.DrawLine(CanetaDaImpressora, 200, ypos, 5, ypos)
                ypos += 5
                ypos += 3
                e.Graphics.DrawString("PrideLor - Sistema de Gestão Administrativa - Exemplo Solucoes (00)0000.0000", FonteRodape, Brushes.Black, 5, ypos, New StringFormat)
                ypos += 3
                e.Graphics.DrawLine(CanetaDaImpressora, 200, ypos, 5, ypos)

                LinhaAtual += 1 'avanca a linha
                ' Marks the row as drawn on this page.
                linhaCliente.Cells(0).Tag = 1
                e.HasMorePages = True
            End If
        Next

        ' Whatever the loop set, this makes the document end after the current page.
        e.HasMorePages = False

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' This parse repeats the one in Imprimir_FornecedoresCopias. Bad text fails here first,
        ' and the message is shown without printing.
        Dim nro As Integer
        Try
            nro = CType(TXTCOPIAS.Text, Integer)
        Catch Erro As InvalidCastException
            MsgBox(Erro.Message.ToString)
            Exit Sub
        End Try

        Imprimir_FornecedoresCopias()
    End Sub
End Class
