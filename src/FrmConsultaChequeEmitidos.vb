' Loads the cheques issued for the client id shown on MdiPrincipal between the dates typed in
' data1 and data2, totals their values and prints the list through a print preview. carregagv
' binds the query result and then calls SomaProdução, whose total appears both in TextBox1 and in
' the printed footer. Printing marks each row with a flag in the Tag of its first cell: BeginPrint
' clears every flag, and each PrintPage call draws unflagged rows until the page is full, flagging
' them as it goes. Deleting a row reloads the list through carregagv.
Imports System.Drawing.Printing
Public Class FrmConsultaChequeEmitidos

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        carregagv()
    End Sub

    Dim cr As New Configuracoes
    ''' <summary>
    ''' Query inputs are the raw texts of the controls, passed on unchanged to BuscaChequesEmitidos.
    ''' </summary>
    Sub carregagv()
        Dim dg1id As String = MdiPrincipal.lblIdCliente.Text
        Dim param1 As String = Me.data1.Text
        Dim param2 As String = Me.data2.Text
        Try
            With gv
                ' The column setup below relies on the query's column order (0 ID, 1 date, 2
                ' payee, 3 cheque number, 4 bank, 5 value); SomaProdução and the printed report
                ' read the same indexes, so reordering the query's columns breaks all three.
                .DataSource = cr.BuscaChequesEmitidos(param1, param2, dg1id).TbChequeEmitidos
                .Columns(0).Width = 30
                .Columns(0).HeaderText = "ID"
                .Columns(1).Width = 120
                .Columns(1).HeaderText = "Data"
                .Columns(2).Width = 300
                .Columns(2).HeaderText = "Favorecido"
                .Columns(3).Width = 120
                .Columns(3).HeaderText = "N.CH."
                .Columns(4).Width = 30
                .Columns(4).HeaderText = "BC"
                .Columns(5).Width = 100
                .Columns(5).HeaderText = "Valor"
            End With
            ' Runs after binding, so the total matches the rows just loaded. Any exception in this
            ' method is reported, and the grid and labels are cleared.
            SomaProdução()
            ' lbltotal shows how many rows were loaded, while the money total goes to TextBox1.
            lbltotal.Text = gv.Rows.Count.ToString
        Catch ex As Exception
            gv.DataSource = Nothing
            ' Keeps TextBox1 in the same two-decimal format that SomaProdução writes.
            TextBox1.Text = FormatNumber(0, 2)
            lbltotal.Text = "0"
            MsgBox(ex.Message.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Adds up column 5 over every row and writes the sum with two decimals, so 10.5 and 20 give
    ''' 30.50 (digit grouping follows the current culture). An exception inside the loop is caught
    ''' here, and TextBox1 then keeps its previous text.
    ''' </summary>
    Sub SomaProdução()
        Dim total As Decimal
        Try
            For Each r As DataGridViewRow In gv.Rows
                ' Nothing, DBNull and empty cells are skipped, so rows without a value add zero.
                If r.Cells(5).Value IsNot Nothing AndAlso Not IsDBNull(r.Cells(5).Value) AndAlso r.Cells(5).Value.ToString <> "" Then
                    ' Late-bound addition converts the cell value to Decimal.
                    total += r.Cells(5).Value
                End If
            Next
            TextBox1.Text = FormatNumber(total, 2)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Call Imprimir_Fornecedores()
    End Sub
    Dim RelatorioTitulo As String
    ''' <summary>
    ''' Sets the title read by both the dialog and Relatorio, wires the two print handlers and shows
    ''' the preview modally. Both objects are disposed only after the dialog closes.
    ''' </summary>
    Private Sub Imprimir_Fornecedores()
        Try
            RelatorioTitulo = "Contas a Pagar por Período"
            Dim ObjPrintDoc As New System.Drawing.Printing.PrintDocument
            AddHandler ObjPrintDoc.PrintPage, _
            New System.Drawing.Printing.PrintPageEventHandler(AddressOf Relatorio)
            AddHandler ObjPrintDoc.BeginPrint, _
            New System.Drawing.Printing.PrintEventHandler(AddressOf Inicio_Impressao)
            Dim ObjPrintPreviewDialog As New PrintPreviewDialog
            With ObjPrintPreviewDialog
                .Document = ObjPrintDoc
                .WindowState = FormWindowState.Maximized
                .PrintPreviewControl.Zoom = 1
                .Text = RelatorioTitulo
                ' The preview renders pages by raising BeginPrint and PrintPage. Printing from the
                ' preview raises them again, so every run must start from Inicio_Impressao's
                ' reset.
                .ShowDialog()
            End With
            ObjPrintPreviewDialog.Dispose()
            ObjPrintDoc.Dispose()
        Catch Exp As Exception
            MsgBox(Exp.Message.ToString)
        End Try
    End Sub
    'Variaveis e objectos necessários para o desenho do relatório 
    Dim LinhasPorPagina As Single = 0
    Dim PosicaoDaLinha As Single = 0
    ''' <summary>
    ''' Rows drawn on the current page. Relatorio sets it to zero at the start of each page.
    ''' </summary>
    Dim LinhaAtual As Int32 = 0
    ''' <summary>
    ''' Page number printed in the footer. It is set to 1 at BeginPrint and advanced after each
    ''' page.
    ''' </summary>
    Dim PaginaActual As Int32 = 0
    Dim CanetaDaImpressora As New Pen(Color.Black, _
     1) 'Caneta para desenhar as linhas
    Dim FonteNegrito As New Font("Arial", 9, FontStyle.Bold) 'Letra negrita
    Dim FontePeldavio As New Font("Arial", 7, FontStyle.Regular)
    Dim FonteTitulo As New Font("Arial", 15, FontStyle.Bold) 'Letra do titulo
    Dim FonteRodape As New Font("Arial", 7) 'Letra do rodapé
    Dim FonteNormal As New Font("Arial", 9) 'Letra normal para os artigos
    ''' <summary>
    ''' Used only for its height, which sets the vertical distance between printed rows.
    ''' </summary>
    Dim EspacoEntreLinhas As New Font("Arial", 15)
    'Sub que Prepara a Impressão 
    Private Sub Inicio_Impressao(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
        ' Tag 0 marks a row as not yet printed. Without this reset a second print run would find
        ' every row flagged and print empty pages.
        For Each d As DataGridViewRow In Me.gv.Rows
            d.Cells(0).Tag = 0
        Next
        PaginaActual = 1
    End Sub
    'Sub que Imprime o Relatório 
    Private Sub Relatorio(ByVal sender As Object, _
     ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        'Limites do relatório 
        Dim LimiteCima As Single = e.MarginBounds.Top
        Dim LimiteDireita As Single = e.MarginBounds.Right
        Dim LimiteBaixo As Single = e.MarginBounds.Bottom
        Dim LimiteEsquerda As Single = e.MarginBounds.Left
        LinhaAtual = 0

        ' The total comes from TextBox1, so it reflects the last SomaProdução run rather than
        ' being recomputed here. It is drawn on every page.
        e.Graphics.DrawString("Total a pagar:  " & TextBox1.Text, FonteNegrito, Brushes.Black, LimiteDireita - 125, LimiteBaixo - 20, New StringFormat)
        'Desenha a Linha 
        e.Graphics.DrawLine(CanetaDaImpressora, LimiteEsquerda - 40, LimiteBaixo + 15, LimiteDireita + 20, LimiteBaixo + 15)
        'Escreve o texto 
        e.Graphics.DrawString("Impresso em " & DateTime.Now.ToString, FonteRodape, Brushes.Black, LimiteDireita - 135, LimiteBaixo + 20, New StringFormat)
        'Escreve o texto 
        e.Graphics.DrawString("Página : " & PaginaActual, FonteRodape, Brushes.Black, LimiteEsquerda + 270, LimiteBaixo + 20, New StringFormat)
        e.Graphics.DrawString("ManagerSYS - Peldavio Solution", FontePeldavio, Brushes.Black, 600, 50, New StringFormat)

        'Desenha a Linha 
        e.Graphics.DrawLine(CanetaDaImpressora, LimiteEsquerda - 40, 60, LimiteDireita + 20, 60)
        'Escreve o titulo do relatório 
        e.Graphics.DrawString(RelatorioTitulo.ToString, FonteTitulo, Brushes.Blue, LimiteEsquerda, 80, New StringFormat)
        ' The period is the text of the date boxes as typed, not the dates used by the last query.
        e.Graphics.DrawString(data1.Text & " até " & data2.Text, FonteTitulo, Brushes.Blue, 450, 80, New StringFormat)
        'Desenha e pinta  
        Dim Pinceis As New SolidBrush(Color.LightGray)
        Dim Caixa As New Rectangle(CInt(LimiteEsquerda - 40), 135, CInt(LimiteDireita - 40), 30)
        Dim Regiao As New Region(Caixa)
        e.Graphics.FillRegion(Pinceis, Regiao)
        Regiao.Dispose()
        Pinceis.Dispose()

        'Desenha o rectângulo 
        e.Graphics.DrawRectangle(CanetaDaImpressora, LimiteEsquerda - 40, _
                                 135, LimiteDireita - 40, 30)
        'Escreve os Cabeçalhos das colunas 
        e.Graphics.DrawString("Data", FonteNegrito, Brushes.Black, LimiteEsquerda - 35, 142, New StringFormat)
        e.Graphics.DrawString("N.Ch.", FonteNegrito, Brushes.Black, LimiteEsquerda + 55, 142, New StringFormat)
        e.Graphics.DrawString("Favor.", FonteNegrito, Brushes.Black, LimiteEsquerda + 125, 142, New StringFormat)
        e.Graphics.DrawString("Valor", FonteNegrito, Brushes.Black, LimiteEsquerda + 500, 142, New StringFormat)

        'Calcula quantas linhas cabem em cada página 
        LinhasPorPagina = ((e.MarginBounds.Height() / FonteNormal.GetHeight(e.Graphics))) - 30
        ' The row capacity is the margin height over the normal font's height minus 30, so a
        ' 900-unit margin and a 15-unit font give 900/15 - 30 = 30 rows per page.
        For Each dvrow As DataGridViewRow In gv.Rows
            ' Each row enters this loop at most once, because its flag becomes 1 after drawing.
            ' Rows printed on earlier pages are skipped, and once the page is full the remaining
            ' rows keep Tag 0 for the next page.
            Do While LinhaAtual < LinhasPorPagina AndAlso dvrow.Cells(0).Tag = 0
                ' Rows step down by the spacing font's height: with a height of 24, the third row
                ' (LinhaAtual 2) sits 48 units below the top margin, plus the 65 and 70 offsets
                ' used below.
                PosicaoDaLinha = LimiteCima + (LinhaAtual * (EspacoEntreLinhas.GetHeight(e.Graphics)))
                'Desenha a Linha 
                e.Graphics.DrawLine(CanetaDaImpressora, LimiteEsquerda - 40, PosicaoDaLinha + 65, LimiteDireita + 20, PosicaoDaLinha + 65)
                Dim dia As String = dvrow.Cells(1).Value.ToString
                ' Reformats the stored date as a short date. Text that CDate cannot parse raises
                ' an exception.
                dia = FormatDateTime(CDate(dia), DateFormat.ShortDate)
                'Escreve os dados do cheque 
                e.Graphics.DrawString(dia, FonteNormal, Brushes.Black, LimiteEsquerda - 33, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawString(dvrow.Cells(3).Value.ToString, FonteNormal, Brushes.Black, LimiteEsquerda + 55, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawString(dvrow.Cells(2).Value.ToString, FonteNormal, Brushes.Black, LimiteEsquerda + 125, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawString(dvrow.Cells(5).Value.ToString, FonteNormal, Brushes.Black, LimiteEsquerda + 500, PosicaoDaLinha + 70, New StringFormat)
                'Desenha a Linha 
                e.Graphics.DrawLine(CanetaDaImpressora, LimiteEsquerda - 40, PosicaoDaLinha + 65, LimiteDireita + 20, PosicaoDaLinha + 65)

                LinhaAtual += 1
                ' Flags the row as printed, which ends the Do While and excludes it from later
                ' pages.
                dvrow.Cells(0).Tag = 1
            Loop
        Next

        PaginaActual += 1
        ' Se faltam mais linhas para imprimir 
        If gv.Rows.Cast(Of DataGridViewRow)().Any(Function(r) r.Cells(0).Tag = 0) Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    Private Sub FrmConsultaChequeEmitidos_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dispose()
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        deleta()
    End Sub
    Sub deleta()
        ' Confirmation comes before the row check, so with no current row the question is still
        ' asked and then nothing happens.
        If MsgBox("Deseja Excluir este item ?", MsgBoxStyle.YesNo, "Excluir") = MsgBoxResult.Yes Then
            Dim cr As New Configuracoes
            If gv.CurrentRow Is Nothing Then Exit Sub
            ' Column 0 holds the cheque id, as set up in carregagv.
            Dim idCheque As String = gv.CurrentRow.Cells(0).Value.ToString
            Dim ret As Boolean = cr.DeletaChequesEmitidos(idCheque)
            ' Only a True result reloads the list. On False no message is shown and the rows stay
            ' as they were.
            If ret = True Then
                MsgBox("Cadastro Excluido com Sucesso", MsgBoxStyle.Exclamation, "Excluir")
                carregagv()
            End If
        End If
    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs)

    End Sub
End Class
