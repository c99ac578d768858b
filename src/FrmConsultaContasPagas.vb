' Lists paid bills for the date typed in data1 and the client id shown on the main MDI form. The
' result is bound to gv, column 4 is totalled into TextBox1, and the row count goes into lbltotal.
' The delete and reopen actions read the id from column 7 of the current row, call Configuracoes,
' and reload the grid when the call returns True. Printing works through a marker: BeginPrint sets
' each row's first-cell Tag to 0, and each PrintPage draws rows still marked 0 and sets them to 1,
' asking for another page while any 0 remains.
Imports System.Drawing.Printing
Public Class FrmConsultaContasPagas
    Dim cr As New Configuracoes
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        CarregaGrid()
    End Sub
    ''' <summary>
    ''' Columns 0 to 7 are sized and titled by position, so the bound table must have at least eight
    ''' columns in this order. Fewer columns throw, and the Catch shows the message. Column 4 is the
    ''' value summed by SomaProdução, and column 7 is the id used by deleta and Button5.
    ''' </summary>
    Public Sub CarregaGrid()
        Try
            Dim n As String = MdiPrincipal.lblIdCliente.Text
            Dim n1 As String = data1.Text

            Dim grid As DataGridView
            grid = gv
            grid.DataSource = cr.BuscaContasaPagasDATA(n1, n).TbContasPagar
            grid.Columns(0).Width = 90
            grid.Columns(0).HeaderText = "Vencimento"
            grid.Columns(1).Width = 210
            grid.Columns(1).HeaderText = "Descrição"
            grid.Columns(2).Width = 220
            grid.Columns(2).HeaderText = "Plano de Contas"
            grid.Columns(3).Width = 220
            grid.Columns(3).HeaderText = "Ct Cont."
            grid.Columns(4).Width = 100
            grid.Columns(4).HeaderText = "Valor"
            grid.Columns(5).Width = 120
            grid.Columns(5).HeaderText = "Lancamento"
            grid.Columns(6).Width = 80
            grid.Columns(6).HeaderText = "Status"
            grid.Columns(7).Width = 80
            grid.Columns(7).HeaderText = "IdNumero"



            grid = Nothing
            ' The total is computed only after binding, so it always matches the rows now shown.
            SomaProdução()

            lbltotal.Text = gv.Rows.Count.ToString

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    Public Sub SomaProdução()
        Try
            ' soma starts at zero, so an empty grid shows zero formatted with two decimals.
            Dim soma As Decimal
            For Each Row As DataGridViewRow In gv.Rows
                ' A null cell is skipped. A non-numeric cell throws here. The empty Catch then
                ' leaves TextBox1 with its previous text.
                If Row.Cells(4).Value IsNot Nothing AndAlso Not IsDBNull(Row.Cells(4).Value) Then
                    ' Each cell value is converted implicitly to Decimal. For example, 10.5 and
                    ' 4.25 give 14.75 in TextBox1.
                    soma += Row.Cells(4).Value
                End If
            Next
            TextBox1.Text = FormatNumber(soma, 2)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dispose()
        Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        deleta()
    End Sub

    ''' <summary>
    ''' The confirmation comes before the CurrentRow check, so with no row selected the user answers
    ''' Yes and nothing happens. A False result from DeletaContasPagas shows no message and leaves
    ''' the grid as it is.
    ''' </summary>
    Sub deleta()
        If MsgBox("Deseja Excluir este item ?", MsgBoxStyle.YesNo, "Excluir") = vbYes Then
            Dim cr As New Configuracoes
            If gv.CurrentRow Is Nothing Then Exit Sub
            Dim Idmovi As String = gv.CurrentRow.Cells(7).Value.ToString
            Dim resposta As Boolean = cr.DeletaContasPagas(Idmovi)

            If resposta = True Then
                MsgBox("Cadastro Excluido com Sucesso", MsgBoxStyle.Exclamation, "Excluir")
                CarregaGrid()
            End If
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Imprimir_Fornecedores()
    End Sub


    ''' <summary>
    ''' These fields carry state across the separate BeginPrint and PrintPage calls of one print
    ''' run. LinhaAtual restarts on each page, while PaginaActual is set only in BeginPrint and then
    ''' grows by one per page.
    ''' </summary>
    Dim RelatorioTitulo As String
    Dim LinhasPorPagina As Single = 0
    Dim PosicaoDaLinha As Single = 0
    Dim LinhaAtual As Integer = 0
    Dim PaginaActual As Integer = 0
    Dim CanetaDaImpressora As New Pen(Color.Black, 1)
    Dim FonteNegrito As New Font("Arial", 9, FontStyle.Bold)
    Dim FontePeldavio As New Font("Arial", 7, FontStyle.Regular)
    Dim FonteTitulo As New Font("Arial", 15, FontStyle.Bold)
    Dim FonteRodape As New Font("Arial", 7)
    Dim FonteNormal As New Font("Arial", 9)
    Dim EspacoEntreLinhas As New Font("Arial", 15)
    Private Sub Imprimir_Fornecedores()

        Try
            RelatorioTitulo = "Contas Pagas"

            Dim Report As New PrintDocument

            ' The preview dialog renders the document through these handlers, and printing from
            ' the dialog runs them again. BeginPrint resets the markers each time, so every run
            ' starts from the first row.
            AddHandler Report.PrintPage, AddressOf Relatorio
            AddHandler Report.BeginPrint, AddressOf Inicio_Impressao

            Dim PrintPreview As New PrintPreviewDialog

            With PrintPreview
                .Document = Report
                .WindowState = FormWindowState.Maximized
                .PrintPreviewControl.Zoom = 1.0
                .Text = RelatorioTitulo
                .ShowDialog()
            End With
            PrintPreview.Dispose()
            Report.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
    Private Sub Inicio_Impressao(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)

        ' Tag 0 means the row has not been drawn yet in this run. Relatorio relies on this to know
        ' where the next page begins.
        For Each Row As DataGridViewRow In gv.Rows

            Row.Cells(0).Tag = 0
        Next

        PaginaActual = 1
    End Sub

    Private Sub Relatorio(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim PosicaoSuperiorMargem As Single = e.MarginBounds.Top
        Dim PosicaoDireitaMargem As Single = e.MarginBounds.Right
        Dim PosicaoInferiorMargem As Single = e.MarginBounds.Bottom
        Dim PosicaoEsquerdaMargem As Single = e.MarginBounds.Left
        LinhaAtual = 0

        ' The footer sits below the bottom margin and reads the total from TextBox1, so it shows
        ' whatever SomaProdução last wrote there.
        e.Graphics.DrawString("Total a pagar:  " & TextBox1.Text, FonteNegrito, Brushes.Black, PosicaoDireitaMargem - 135, PosicaoInferiorMargem + 20, New StringFormat)
        e.Graphics.DrawLine(CanetaDaImpressora, PosicaoEsquerdaMargem - 40, PosicaoInferiorMargem + 15, PosicaoDireitaMargem + 20, PosicaoInferiorMargem + 15)
        e.Graphics.DrawString("Página : " & PaginaActual, FonteRodape, Brushes.Black, PosicaoEsquerdaMargem + 270, PosicaoInferiorMargem + 20, New StringFormat)

        e.Graphics.DrawString("ManagerSYS - Peldavio Solution", FontePeldavio, Brushes.Black, 600, 50, New StringFormat)


        e.Graphics.DrawLine(CanetaDaImpressora, PosicaoEsquerdaMargem - 40, 60, PosicaoDireitaMargem + 20, 60)
        e.Graphics.DrawString(RelatorioTitulo.ToString, FonteTitulo, Brushes.Blue, PosicaoEsquerdaMargem, 80, New StringFormat)
        e.Graphics.DrawString(data1.Text, FonteTitulo, Brushes.Blue, 450, 80, New StringFormat)

        Dim BrushCinzento As New SolidBrush(Color.LightGray)
        Dim Rectangulo As New Rectangle(CInt(PosicaoEsquerdaMargem - 40), 135, CInt(PosicaoDireitaMargem - 40), 30)
        Dim Regiao As New Region(Rectangulo)
        e.Graphics.FillRegion(BrushCinzento, Regiao)
        e.Graphics.DrawRectangle(CanetaDaImpressora, PosicaoEsquerdaMargem - 40, 135, PosicaoDireitaMargem - 40, 30)

        e.Graphics.DrawString("Data", FonteNegrito, Brushes.Black, PosicaoEsquerdaMargem - 35, 142, New StringFormat)

        e.Graphics.DrawString("Descrição", FonteNegrito, Brushes.Black, PosicaoEsquerdaMargem + 70, 142, New StringFormat)
        e.Graphics.DrawString("Plano de Contas", FonteNegrito, Brushes.Black, PosicaoEsquerdaMargem + 357, 142, New StringFormat)
        e.Graphics.DrawString("Valor", FonteNegrito, Brushes.Black, PosicaoEsquerdaMargem + 600, 142, New StringFormat)


        ' The page's row limit is the margin height divided by the normal font's line height,
        ' minus 30 to leave room for the header band. For example, a margin height of 900 with a
        ' line height of 15 gives 60 - 30 = 30 rows.
        LinhasPorPagina = e.MarginBounds.Height / FonteNormal.GetHeight(e.Graphics) - 30

        For Each Row As DataGridViewRow In gv.Rows

            ' Because the loop sets the marker to 1, this While runs at most once per row and acts
            ' like an If. Rows already printed on earlier pages are skipped. Once the limit is
            ' reached, the remaining rows keep 0 for the next page.
            While LinhaAtual < LinhasPorPagina AndAlso Row.Cells(0).Tag = 0

                ' The y position is the top margin plus the page-local row index times the height
                ' of the 15-point spacing font. The +65 and +70 offsets place rows below the grey
                ' header band drawn at y 135.
                PosicaoDaLinha = PosicaoSuperiorMargem + LinhaAtual * EspacoEntreLinhas.GetHeight(e.Graphics)
                e.Graphics.DrawLine(CanetaDaImpressora, PosicaoEsquerdaMargem - 40, PosicaoDaLinha + 65, PosicaoDireitaMargem + 20, PosicaoDaLinha + 65)
                Dim aux As String = Row.Cells(0).Value.ToString

                ' Date values are shown as dd/MM/yyyy, and any other type falls back to its
                ' ToString text.
                If TypeOf Row.Cells(0).Value Is Date Then aux = Format(CDate(Row.Cells(0).Value), "dd/MM/yyyy")
                e.Graphics.DrawString(aux, FonteNormal, Brushes.Black, PosicaoEsquerdaMargem - 33, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawString(Row.Cells(1).Value.ToString, FonteNormal, Brushes.Black, PosicaoEsquerdaMargem + 70, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawString(Row.Cells(2).Value.ToString, FonteNormal, Brushes.Black, PosicaoEsquerdaMargem + 357, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawString(Row.Cells(4).Value.ToString, FonteNormal, Brushes.Black, PosicaoEsquerdaMargem + 600, PosicaoDaLinha + 70, New StringFormat)

                e.Graphics.DrawLine(CanetaDaImpressora, PosicaoEsquerdaMargem - 40, PosicaoDaLinha + 65, PosicaoDireitaMargem + 20, PosicaoDaLinha + 65)
                LinhaAtual += 1
                Row.Cells(0).Tag = 1
            End While

        Next

        PaginaActual += 1


        ' HasMorePages stays True while any row still has marker 0, which makes PrintPage run
        ' again with LinhaAtual reset to 0.
        If gv.Rows.Cast(Of DataGridViewRow)().Any(Function(r) r.Cells(0).Tag = 0) Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    Private Sub FrmConsultaContasPagas_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Reopens the selected paid bill by passing its id, the status "Aberto" and the client id from
    ''' the main form to RetornarContaPagar, then reloads the grid on success.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        Dim IdMovCS As Integer
        Dim IdMovCP As String

        If gv.CurrentRow Is Nothing Then Exit Sub
        ' The column 7 text is converted implicitly to Integer when it is assigned to IdMovCS.
        IdMovCS = gv.CurrentRow.Cells(7).Value.ToString
        Dim Situacao As String = "Aberto"
        Dim IdClienteCP As String
        Dim Ret As Boolean


        IdClienteCP = MdiPrincipal.lblIdCliente.Text

        Ret = cr.RetornarContaPagar(IdMovCS, Situacao, IdClienteCP)
        If Ret = True Then
            MsgBox("Retorno de conta realizado com Sucesso!", MsgBoxStyle.Exclamation, "Baixar Conta")
            CarregaGrid()
        End If

    End Sub


End Class
