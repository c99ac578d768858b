''' <summary>
''' Lists paid payables for the date range typed in data1 and data2 and the client id shown on
''' MdiPrincipal, totals their values, lets the user delete a row or reopen it, and prints a paged
''' report. CarregaGrid binds the grid and then calls SomaProdução, and both the delete and the
''' reopen actions reload through CarregaGrid when they succeed. Printing uses the Tag of cell 0 in
''' each row as a printed flag: Inicio_Impressao sets every flag to 0, and Relatorio sets each one
''' to 1 as it draws that row. Relatorio asks for another page while any flag is still 0. Column
''' indexes 0 to 7 mean the same thing in the grid, the total, the delete, the reopen and the
''' report.
''' </summary>
Public Class FrmConsultaContasPagasPeriodo

    Dim cr As New Configuracoes
    Dim RelatorioTitulo As String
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
    Private EspacoEntreLinhas As New Font("Arial", 15)

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CarregaGrid()
    End Sub
    Public Sub CarregaGrid()
        Dim IdPessoa As String = MdiPrincipal.lblIdCliente.Text
        Dim data1 As String = Me.data1.Text
        Dim data2 As String = Me.data2.Text
        With gv
            ' The column setup below indexes up to column 7, so the returned table must have at
            ' least eight columns or this method throws.
            .DataSource = cr.BuscaContasaPagasPeriodo(data1, data2, IdPessoa).TbContasPagar
            .Columns(0).Width = 90
            .Columns(0).HeaderText = "Vencimento"
            .Columns(1).Width = 210
            .Columns(1).HeaderText = "Descrição"
            .Columns(2).Width = 220
            .Columns(2).HeaderText = "Plano de Contas"
            .Columns(3).Width = 220
            .Columns(3).HeaderText = "Ct Cont."
            .Columns(4).Width = 100
            .Columns(4).HeaderText = "Valor"
            .Columns(5).Width = 120
            .Columns(5).HeaderText = "Lancamento"
            .Columns(6).Width = 80
            .Columns(6).HeaderText = "Status"
            .Columns(7).Width = 80
            .Columns(7).HeaderText = "IdNumero"
        End With
        ' The total is recomputed after every reload so that TextBox1 matches the rows now shown;
        ' lbltotal gets the row count, not the sum.
        SomaProdução()
        lbltotal.Text = Me.gv.Rows.Count.ToString

    End Sub
    Public Sub SomaProdução()
        ' If a conversion fails, TextBox1 is cleared and the error message is shown.
        Try

            Dim Total As Decimal
            Dim r As DataGridViewRow
            For Each r In gv.Rows
                ' Column 4 is converted late-bound from Object to Decimal, so a DBNull or
                ' non-numeric cell throws and lands in the Catch.
                Total += r.Cells(4).Value
            Next
            ' FormatNumber keeps two decimals with the current culture's grouping, so under en-US
            ' a total of 1234.5 shows as 1,234.50.
            TextBox1.Text = FormatNumber(Total, 2)
        Catch ex As Exception
            TextBox1.Text = String.Empty
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        deleta()
    End Sub
    Public Sub deleta()
        If gv.CurrentRow Is Nothing Then Exit Sub
        If MsgBox("Deseja Excluir este item ?", MsgBoxStyle.YesNo, "Excluir") = MsgBoxResult.Yes Then
            Dim cc As New Configuracoes
            Dim Id As String
            ' Column 7 holds the id sent to the delete; when DeletaContasPagas returns False, no
            ' message is shown and the grid is not reloaded.
            Id = gv.CurrentRow.Cells(7).Value.ToString
            Dim r As Boolean
            r = cc.DeletaContasPagas(Id)
            If r = True Then
                MsgBox("Cadastro Excluido com Sucesso", MsgBoxStyle.Exclamation, "Excluir")
                CarregaGrid()
            End If
        End If
    End Sub
    Private Sub Imprimir_Fornecedores()
        Try
            RelatorioTitulo = "Contas Pagas"
            Using Doc As New Printing.PrintDocument
                ' BeginPrint fires at the start of every preview or print run. Each run therefore
                ' resets the flags before the PrintPage handler draws the first page, so printing
                ' from the preview does not start with every row already marked as printed.
                AddHandler Doc.PrintPage, AddressOf Relatorio
                AddHandler Doc.BeginPrint, AddressOf Inicio_Impressao
                Using PreVisao As New PrintPreviewDialog()
                    With PreVisao
                        .Document = Doc
                        .WindowState = FormWindowState.Maximized
                        .PrintPreviewControl.Zoom = 1.0
                        .Text = RelatorioTitulo
                        .ShowDialog()
                    End With
                End Using
            End Using
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
    Private Sub Inicio_Impressao(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
        For Each r As DataGridViewRow In gv.Rows
            r.Cells(0).Tag = 0
        Next
        PaginaActual = 1
    End Sub

    Private Sub Relatorio(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim Yt, Xr, yY, Xx As Single
        Yt = e.MarginBounds.Top
        Xr = e.MarginBounds.Right
        yY = e.MarginBounds.Bottom
        Xx = e.MarginBounds.Left
        LinhaAtual = 0
        ' The total and page number are drawn below MarginBounds.Bottom, in the bottom margin, so
        ' they do not compete with the row area.
        e.Graphics.DrawString("Total a pagar:  " & Me.TextBox1.Text, FonteNegrito, Brushes.Black, Xr - 135, yY + 20, New StringFormat)
        e.Graphics.DrawLine(CanetaDaImpressora, Xx - 40, yY + 15, Xr + 20, yY + 15)
        e.Graphics.DrawString("Página : " & PaginaActual, FonteRodape, Brushes.Black, Xx + 270, yY + 20, New StringFormat)

        'Imprimir o nome da aplicação no Topo Direito
        e.Graphics.DrawString("ManagerSYS - Peldavio Solution", FontePeldavio, Brushes.Black, 600, 50, New StringFormat)
        e.Graphics.DrawLine(CanetaDaImpressora, Xx - 40, 60, Xr + 20, 60)
        e.Graphics.DrawString(Me.data1.Text & " até " & Me.data2.Text, FonteNormal, Brushes.Blue, 500, 110, New StringFormat)
        e.Graphics.DrawString(RelatorioTitulo.ToString, FonteTitulo, Brushes.Blue, Xx, 80, New StringFormat)


        'Pintar o fundo do Cabeçalho de Cinzento
        Dim cb As New SolidBrush(Color.LightGray)
        ' The third argument is a width, not a right edge, so the grey band runs from Xx - 40 to
        ' Xr - 80.
        Dim Rct As New Rectangle(Xx - 40, 135, Xr - 40, 30)
        Dim rg1 As New Region(Rct)
        e.Graphics.FillRegion(cb, rg1)
        rg1.Dispose()
        cb.Dispose()
        'rectângulo que circunda o cabeçalho
        e.Graphics.DrawRectangle(CanetaDaImpressora, Xx - 40, 135, Xr - 40, 30)

        'Estabelecer uma visualização horizontal


        e.Graphics.DrawString("Data", FonteNegrito, Brushes.Black, Xx - 35, 142, New StringFormat)
        e.Graphics.DrawString("Descrição", FonteNegrito, Brushes.Black, Xx + 70, 142, New StringFormat)
        e.Graphics.DrawString("Plano de Contas", FonteNegrito, Brushes.Black, Xx + 357, 142, New StringFormat)
        e.Graphics.DrawString("Valor", FonteNegrito, Brushes.Black, Xx + 600, 142, New StringFormat)


        ' Rows that fit are the margin height over the 9-point line height, minus 30 for the
        ' header area; for example 1000 / 15 - 30 gives 36.67, so LinhaAtual 0 to 36 print, which
        ' is 37 rows.
        LinhasPorPagina = (e.MarginBounds.Height / FonteNormal.GetHeight(e.Graphics)) - 30

        For Each dgvl As DataGridViewRow In gv.Rows

            ' This loop runs at most once per row because the flag is set to 1 at its end. Rows
            ' flagged on earlier pages are skipped, and once the page is full the remaining rows
            ' keep flag 0 for the next page.
            While LinhaAtual < LinhasPorPagina AndAlso dgvl.Cells(0).Tag = 0

                ' Rows are spaced by the 15-point font height, while the row count above uses the
                ' 9-point height.
                PosicaoDaLinha = Yt + (LinhaAtual * EspacoEntreLinhas.GetHeight(e.Graphics))
                e.Graphics.DrawLine(CanetaDaImpressora, Xx - 40, PosicaoDaLinha + 65, Xr + 20, PosicaoDaLinha + 65)
                Dim Data As String = dgvl.Cells(0).Value.ToString
                ' FormatDateTime converts the text to a Date; a value that is not a date throws
                ' here, with no Catch in this handler.
                Data = FormatDateTime(Data, DateFormat.ShortDate)
                e.Graphics.DrawString(Data, FonteNormal, Brushes.Black, Xx - 33, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawString(dgvl.Cells(1).Value.ToString, FonteNormal, Brushes.Black, Xx + 70, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawString(dgvl.Cells(2).Value.ToString, FonteNormal, Brushes.Black, Xx + 357, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawString(dgvl.Cells(4).Value.ToString, FonteNormal, Brushes.Black, Xx + 600, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawLine(CanetaDaImpressora, Xx - 40, PosicaoDaLinha + 65, Xr + 20, PosicaoDaLinha + 65)
                LinhaAtual += 1
                dgvl.Cells(0).Tag = 1
            End While
        Next

        ' The counter is advanced after drawing, so the next page's footer shows the next number;
        ' Inicio_Impressao restores it to 1 for each run.
        PaginaActual += 1

        ' With an empty grid, no row has flag 0, so only one page is produced, holding the header
        ' and footer.
        If gv.Rows.Cast(Of DataGridViewRow)().Any(Function(r) r.Cells(0).Tag = 0) Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Imprimir_Fornecedores()
    End Sub

    Private Sub FrmConsultaContasPagasPeriodo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If Me.gv.CurrentRow Is Nothing Then Exit Sub
        ' The id text is converted to Integer, which throws on a non-numeric id; the status
        ' "Aberto" is what returns the payable to the open list.
        Dim Id As Integer = CType(Me.gv.CurrentRow.Cells(7).Value.ToString, Integer)
        Dim status As String = "Aberto"
        Dim idCliente As String = MdiPrincipal.lblIdCliente.Text
        Dim tela As Boolean = cr.RetornarContaPagar(Id, status, idCliente)
        If tela = True Then
            ' The style value 48 is MsgBoxStyle.Exclamation.
            MsgBox("Retorno de conta realizado com Sucesso!", 48, "Baixar Conta")
            CarregaGrid()
        End If
    End Sub


End Class
