Imports System.Drawing.Printing

''' <summary>
''' Lists the open receivables due on or before the chosen date, to remind the customers of them.
''' </summary>
Public Class FrmLembreteReceber

    ''' <summary>
    ''' Set before each preview. Relatorio draws it as the heading of every page, and the dialog
    ''' uses it as its caption.
    ''' </summary>
    Private RelatorioTitulo As String
    ''' <summary>
    ''' Paging state kept between PrintPage calls: LinhasPorPagina is the row limit, LinhaAtual
    ''' counts the rows drawn on the current page and PaginaActual is the number shown in the
    ''' footer.
    ''' </summary>
    Private LinhasPorPagina As Single = 0
    Private PosicaoDaLinha As Single = 0
    Private LinhaAtual As Integer = 0
    Private PaginaActual As Integer = 0
    Private CanetaDaImpressora As New Pen(Color.Black, 1)
    Private FonteNegrito As New Font("Arial", 9, FontStyle.Bold)
    Private FontePeldavio As New Font("Arial", 7, FontStyle.Regular)
    Private FonteTitulo As New Font("Arial", 15, FontStyle.Bold)
    Private FonteRodape As New Font("Arial", 7)
    Private FonteNormal As New Font("Arial", 9)
    ''' <summary>
    ''' Used only for its height, which is the vertical step between printed rows.
    ''' </summary>
    Private EspacoEntreLinhas As New Font("Arial", 15)

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            Dim cs As New Configuracoes
            Dim idcliente As String = MdiPrincipal.lblIdCliente.Text
            ' data1's text converts to Date in the current culture. A failure lands in the empty
            ' Catch, and the grid stays as it was.
            Dim vdata As Date = data1.Text

            With gv
                ' Columns are set by position, so this order (0 due date, 1 description, 2 plan, 3
                ' value, 4 form of receipt) is what SomaProdução and Relatorio rely on.
                .DataSource = cs.BuscaContasaPagasRecebidasTODOS(vdata, idcliente).TbReceber
                .Columns(0).Width = 90
                .Columns(0).HeaderText = "Vencimento"
                .Columns(1).Width = 210
                .Columns(1).HeaderText = "Descrição"
                .Columns(2).Width = 180
                .Columns(2).HeaderText = "Plano de Contas"
                .Columns(3).Width = 80
                .Columns(3).HeaderText = "Valor"
                .Columns(4).Width = 120
                .Columns(4).HeaderText = "Forma Recebimento"
            End With
            ' Runs after the binding so that the total covers the new rows; Relatorio prints
            ' TextBox1 on every page.
            SomaProdução()
            lbltotal.Text = gv.Rows.Count.ToString
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sums column 3 of each row, converting each cell value to Decimal; for example, 100.50 and
    ''' 49.50 give 150.00. A cell that will not convert stops the sum, and TextBox1 keeps its old
    ''' text.
    ''' </summary>
    Sub SomaProdução()
        Try
            Dim Total As Decimal
            For Each row As DataGridViewRow In gv.Rows
                Total += row.Cells(3).Value
            Next
            TextBox1.Text = FormatNumber(Total, 2)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Imprimir_Fornecedores()
    End Sub

    Private Sub Imprimir_Fornecedores()
        Try
            RelatorioTitulo = "Lembrete de Contas a Receber"
            Dim Docto As New PrintDocument

            AddHandler Docto.PrintPage, AddressOf Relatorio
            ' BeginPrint fires before the first page of each run. The preview and any print
            ' started from it therefore both begin with every row unprinted and on page 1.
            AddHandler Docto.BeginPrint, AddressOf Inicio_Impressao

            Dim Visualizar As New PrintPreviewDialog
            With Visualizar
                .Document = Docto
                .WindowState = FormWindowState.Maximized
                .PrintPreviewControl.Zoom = 1
                .Text = RelatorioTitulo
                .ShowDialog()
            End With
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    Private Sub Inicio_Impressao(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
        For Each linha As DataGridViewRow In gv.Rows
            ' Column 0's Tag is each row's printed flag: 0 means still to print and 1 means drawn
            ' on an earlier page.
            linha.Cells(0).Tag = 0
        Next
        PaginaActual = 1
    End Sub

    Private Sub Relatorio(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim MargemSuperior As Single = e.MarginBounds.Top
        Dim MargemDireita As Single = e.MarginBounds.Right
        Dim MargemInferior As Single = e.MarginBounds.Bottom
        Dim MargemEsquerda As Single = e.MarginBounds.Left

        LinhaAtual = 0
        ' The footer and header are drawn on every page, and the total shown is the whole list's
        ' total, not the page's.
        e.Graphics.DrawString("Total a receber:  " & TextBox1.Text, FonteNegrito, Brushes.Black, MargemDireita - 125, MargemInferior - 20, New StringFormat)
        e.Graphics.DrawLine(CanetaDaImpressora, MargemEsquerda - 40, MargemInferior + 15, MargemDireita + 20, MargemInferior + 15)
        e.Graphics.DrawString("Impresso em " & System.DateTime.Now.ToString, FonteRodape, Brushes.Black, MargemDireita - 135, MargemInferior + 20, New StringFormat)
        e.Graphics.DrawString("Página : " & PaginaActual, FonteRodape, Brushes.Black, MargemEsquerda + 270, MargemInferior + 20, New StringFormat)
        e.Graphics.DrawString("ManagerSYS - Peldavio Solution", FontePeldavio, Brushes.Black, 600, 50, New StringFormat)

        e.Graphics.DrawLine(CanetaDaImpressora, MargemEsquerda - 40, 60, MargemDireita + 20, 60)
        e.Graphics.DrawString(RelatorioTitulo.ToString, FonteTitulo, Brushes.Blue, MargemEsquerda, 80, New StringFormat)
        e.Graphics.DrawString(data1.Text, FonteNormal, Brushes.Blue, MargemEsquerda, 110, New StringFormat)

        Dim Cinza As New SolidBrush(Color.LightGray)
        ' With margins at 100 and 750, the band starts at x=60 and is 710 wide, reaching 770.
        Dim Rec As New Rectangle(CInt(MargemEsquerda - 40), 135, CInt(MargemDireita - 40), 30)
        Dim Regiao As New Region(Rec)
        e.Graphics.FillRegion(Cinza, Regiao)
        e.Graphics.DrawRectangle(CanetaDaImpressora, MargemEsquerda - 40, 135, MargemDireita - 40, 30)
        e.Graphics.DrawString("Vencimento", FonteNegrito, Brushes.Black, MargemEsquerda - 35, 135 + 7, New StringFormat)
        e.Graphics.DrawString("Descrição", FonteNegrito, Brushes.Black, MargemEsquerda + 70, 135 + 7, New StringFormat)
        e.Graphics.DrawString("Plano de Contas", FonteNegrito, Brushes.Black, MargemEsquerda + 420, 135 + 7, New StringFormat)
        e.Graphics.DrawString("Valor", FonteNegrito, Brushes.Black, MargemEsquerda + 600, 135 + 7, New StringFormat)

        ' The row limit is the margin height in FonteNormal lines, minus 30. With a height of 900
        ' and a font height of 15, that is 900/15 - 30 = 30 rows.
        LinhasPorPagina = e.MarginBounds.Height / FonteNormal.GetHeight(e.Graphics) - 30

        For Each linha As DataGridViewRow In gv.Rows
            ' Acts as an If, because the row's Tag becomes 1 after one pass. Rows printed on
            ' earlier pages are skipped, and once the limit is reached the rest keep Tag 0 for the
            ' next page.
            While LinhaAtual < LinhasPorPagina AndAlso linha.Cells(0).Tag = 0
                ' Rows step down from the top margin by the 15-point font's height. The rule sits
                ' 65 below that point and the text 70 below.
                PosicaoDaLinha = MargemSuperior + (LinhaAtual * EspacoEntreLinhas.GetHeight(e.Graphics))
                e.Graphics.DrawLine(CanetaDaImpressora, MargemEsquerda - 40, PosicaoDaLinha + 65, MargemDireita + 20, PosicaoDaLinha + 65)
                e.Graphics.DrawString(FormatDateTime(linha.Cells(0).Value, DateFormat.ShortDate), FonteNormal, Brushes.Black, MargemEsquerda - 33, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawString(linha.Cells(1).Value.ToString, FonteNormal, Brushes.Black, MargemEsquerda + 70, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawString(linha.Cells(2).Value.ToString, FonteNormal, Brushes.Black, MargemEsquerda + 420, PosicaoDaLinha + 70, New StringFormat)
                ' Column 0 must hold a date for FormatDateTime. The value in column 3 prints in
                ' its default string form, unlike the formatted total.
                e.Graphics.DrawString(linha.Cells(3).Value.ToString, FonteNormal, Brushes.Black, MargemEsquerda + 600, PosicaoDaLinha + 70, New StringFormat)
                LinhaAtual += 1
                linha.Cells(0).Tag = 1
            End While
        Next
        PaginaActual += 1
        ' Another page is requested while any row still has Tag 0. An empty grid yields one page
        ' with only the headings and footer.
        If gv.Rows.Cast(Of DataGridViewRow)().Any(Function(r) r.Cells(0).Tag = 0) Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
