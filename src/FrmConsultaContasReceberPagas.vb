''' <summary>
''' Lists received entries for a date range and a chosen chart-of-accounts entry, totals their
''' values, lets the user return a selected entry to open status, and prints the list as a paged
''' report in a print preview. Loading fills the combo before the grid, because the grid query reads
''' the combo's text. Printing keeps its progress in form fields and in each row's column 0 Tag.
''' Inicio_Impressao clears every Tag to 0 and sets page 1. Each Relatorio call then prints rows
''' still at 0, marks them 1, and asks for another page while any row is unmarked.
''' </summary>
Public Class FrmConsultaContasReceberPagas

    ''' <summary>
    ''' Data access object used for the grid query, the combo list and the return-to-open call.
    ''' </summary>
    Dim cr As New Configuracoes
    Dim RelatorioTitulo As String
    Dim LinhasPorPagina As Single = 0
    ''' <summary>
    ''' Paging state shared between Relatorio calls; LinhaAtual counts rows on the current page
    ''' only.
    ''' </summary>
    Dim PosicaoDaLinha As Single = 0
    Dim LinhaAtual As Integer = 0
    Dim PaginaActual As Integer = 0
    Dim CanetaDaImpressora As New Pen(Color.Black, 1)
    Dim FonteNegrito As New Font("Arial", 9, FontStyle.Bold)
    Dim FontePeldavio As New Font("Arial", 7, FontStyle.Regular)
    Dim FonteTitulo As New Font("Arial", 15, FontStyle.Bold)
    Dim FonteRodape As New Font("Arial", 7)
    Dim FonteNormal As New Font("Arial", 9)
    ''' <summary>
    ''' Used only for its height, which sets the vertical step between printed rows.
    ''' </summary>
    Dim EspacoEntreLinhas As New Font("Arial", 15)

    Private Sub FrmConsultaContasReceberPagas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The combo must be bound first, since carregaGrid passes cboplano.Text as the account
        ' filter.
        CARREGACOMBO()
        carregaGrid()
    End Sub
    Sub carregaGrid()

        Dim datadigitada = data1.Text
        Dim datadigitada1 = data2.Text
        Dim banco = cboplano.Text

        Try
            ' The store id is read from a label on the MDI parent and filters both the grid and
            ' the combo.
            Dim idloja = MdiPrincipal.lblIdCliente.Text


            With gv
                ' The dates are read back from the pickers' text with CDate in the current
                ' culture. Columns are set by position, so the order of TbReceber's columns must
                ' stay as it is; Button5 also reads the id from column 7.
                .DataSource = cr.BuscaRecebidasPeriodoContaContabil(CDate(datadigitada), CDate(datadigitada1), banco, idloja).TbReceber
                .Columns(0).Width = 90
                .Columns(0).HeaderText = "Vencimento"
                .Columns(1).Width = 210
                .Columns(1).HeaderText = "Descrição"
                .Columns(2).Width = 220
                .Columns(2).HeaderText = "Plano de Contas"
                .Columns(3).Width = 80
                .Columns(3).HeaderText = "Valor"
                .Columns(4).Width = 90
                .Columns(4).HeaderText = "Cadastro"
                .Columns(5).Width = 80
                .Columns(5).HeaderText = "Status"
            End With
            ' Totals are taken after the new DataSource is set; lbltotal shows the row count,
            ' while TextBox1 gets the money total.
            SomaProdução()
            lbltotal.Text = gv.Rows.Count.ToString

        Catch ex As Exception

        End Try
    End Sub
    Sub SomaProdução()
        Dim soma As Decimal
        Try
            For Each item As DataGridViewRow In gv.Rows
                ' Adds column 3 (Valor) of every row; a cell that cannot convert to Decimal
                ' throws, the loop stops and TextBox1 keeps its old text.
                soma += item.Cells(3).Value
            Next
            ' Two decimals in the current culture, for example 1234.5 shows as 1,234.50 under an
            ' English culture.
            TextBox1.Text = FormatNumber(soma, 2)

        Catch ex As Exception

        End Try

    End Sub
    Sub CARREGACOMBO()

        Dim Loja = MdiPrincipal.lblIdCliente.Text
        ' Display and value both use PlanodeContas, so the combo's Text is the plan name the grid
        ' query filters on.
        cboplano.DataSource = cr.CarregaPlanoContas(Loja).TbPlanodeContas
        cboplano.DisplayMember = "PlanodeContas"
        cboplano.ValueMember = "PlanodeContas"

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        carregaGrid()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim usr As String
        Dim total As Boolean

        ' Takes the id from hidden-order column 7 of the selected row, so a row must be selected.
        Dim idcontas = CInt(gv.CurrentRow.Cells(7).Value.ToString)
        Dim status = "Aberto"
        usr = MdiPrincipal.lblIdCliente.Text


        ' Sends status "Aberto" for that id; only a True result shows the message and reloads the
        ' grid.
        total = cr.RetornarContaReceber(idcontas, status, usr)
        If total = True Then
            MsgBox("Retorno de conta realizado com Sucesso!", MsgBoxStyle.Exclamation, "Baixar Conta")
            carregaGrid()
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Imprimir_Fornecedores()
    End Sub
    Private Sub Imprimir_Fornecedores()
        Try
            RelatorioTitulo = "Contas Recebidas por Período + Plano"
            ' A new document is built on each click, so handlers are attached once per document
            ' and do not pile up.
            Dim PrintDocument1 As New System.Drawing.Printing.PrintDocument

            AddHandler PrintDocument1.PrintPage, AddressOf Relatorio
            AddHandler PrintDocument1.BeginPrint, AddressOf Inicio_Impressao

            Dim Preview As New PrintPreviewDialog
            With Preview
                .Document = PrintDocument1
                .WindowState = FormWindowState.Maximized
                .PrintPreviewControl.Zoom = 1
                .Text = RelatorioTitulo
                ' The preview renders the pages, and printing from it raises BeginPrint again,
                ' which is why Inicio_Impressao resets the row marks.
                .ShowDialog()
            End With

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
    Private Sub Inicio_Impressao(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)


        For Each row As DataGridViewRow In gv.Rows
            ' Tag 0 means "not printed yet"; Relatorio relies on every row starting at 0.
            row.Cells(0).Tag = 0
        Next

        PaginaActual = 1

    End Sub
    Private Sub Relatorio(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)


        Dim MargemEsquerda As Single = e.MarginBounds.Top
        Dim MargemDireita As Single = e.MarginBounds.Right
        Dim MargemAbaixo As Single = e.MarginBounds.Bottom
        Dim MargemAcima As Single = e.MarginBounds.Left


        ' Restarting at 0 on every page places the first row of each page just under the header.
        LinhaAtual = 0

        ' Header and footer are drawn on every page; the total comes from TextBox1, so each page
        ' shows the grand total.
        e.Graphics.DrawString("Total a pagar:  " & TextBox1.Text, FonteNegrito, Brushes.Black, MargemDireita - 125, MargemAbaixo - 20, New StringFormat)
        e.Graphics.DrawLine(CanetaDaImpressora, MargemAcima - 40, MargemAbaixo + 15, MargemDireita + 20, MargemAbaixo + 15)
        e.Graphics.DrawString("Impresso em " & DateTime.Now.ToString, FonteRodape, Brushes.Black, MargemDireita - 135, MargemAbaixo + 20, New StringFormat)
        e.Graphics.DrawString("Página : " & PaginaActual, FonteRodape, Brushes.Black, MargemAcima + 270, MargemAbaixo + 20, New StringFormat)
        e.Graphics.DrawString("Sistema Peldavio de Gestão", FontePeldavio, Brushes.Black, 600, 50, New StringFormat)

        e.Graphics.DrawLine(CanetaDaImpressora, MargemAcima - 40, 60, MargemDireita + 20, 60)
        e.Graphics.DrawString(RelatorioTitulo.ToString, FonteTitulo, Brushes.Blue, MargemAcima, 80, New StringFormat)
        e.Graphics.DrawString(data1.Text & " até " & data2.Text, FonteTitulo, Brushes.Blue, 450, 80, New StringFormat)

        Dim Sombra As New SolidBrush(Color.LightGray)
        Dim Cabecalho As New Rectangle(MargemAcima - 40, 135, MargemDireita - 40, 30)
        Dim Preencher As New Region(Cabecalho)
        e.Graphics.FillRegion(Sombra, Preencher)
        e.Graphics.DrawRectangle(CanetaDaImpressora, MargemAcima - 40, 135, MargemDireita - 40, 30)
        e.Graphics.DrawString("Data", FonteNegrito, Brushes.Black, MargemAcima - 35, 142, New StringFormat)
        e.Graphics.DrawString("Descrição", FonteNegrito, Brushes.Black, MargemAcima + 50, 142, New StringFormat)
        e.Graphics.DrawString("Plano de Contas", FonteNegrito, Brushes.Black, MargemAcima + 410, 142, New StringFormat)
        e.Graphics.DrawString("Valor", FonteNegrito, Brushes.Black, MargemAcima + 600, 142, New StringFormat)

        ' With a margin height of 900 and a normal font height of 15, this gives 900 / 15 - 30 =
        ' 30 rows per page.
        LinhasPorPagina = e.MarginBounds.Height / FonteNormal.GetHeight(e.Graphics) - 30

        For Each row As DataGridViewRow In gv.Rows
            ' The row's Tag becomes 1 inside, so this loop runs at most once per row and acts as a
            ' check. Rows past the page limit keep Tag 0 for the next page.
            While LinhaAtual < LinhasPorPagina AndAlso row.Cells(0).Tag = 0

                ' Rows step by the spacing font's height. If Top is 100 and that height is 23, the
                ' third row (LinhaAtual 2) gets 146, with its line at 211 and its text at 216.
                PosicaoDaLinha = MargemEsquerda + (LinhaAtual * EspacoEntreLinhas.GetHeight(e.Graphics))
                e.Graphics.DrawLine(CanetaDaImpressora, MargemAcima - 40, (PosicaoDaLinha + 65), MargemDireita + 20, (PosicaoDaLinha + 65))
                Dim data As String = row.Cells(0).Value.ToString
                ' The cell text is parsed back to a date and shown as a short date in the current
                ' culture.
                data = FormatDateTime(data, DateFormat.ShortDate)
                e.Graphics.DrawString(data, FonteNormal, Brushes.Black, MargemAcima - 33, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawString(row.Cells(1).Value.ToString, FonteNormal, Brushes.Black, MargemAcima + 50, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawString(row.Cells(2).Value.ToString, FonteNormal, Brushes.Black, MargemAcima + 410, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawString(row.Cells(3).Value.ToString, FonteNormal, Brushes.Black, MargemAcima + 600, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawLine(CanetaDaImpressora, MargemAcima - 40, (PosicaoDaLinha + 65), MargemDireita + 20, (PosicaoDaLinha + 65))
                LinhaAtual += 1
                row.Cells(0).Tag = 1

            End While
        Next


        ' Raised after drawing, so the next page's footer shows the next number.
        PaginaActual += 1


        ' Any row still at Tag 0 means another PrintPage call is needed; when all rows are marked,
        ' printing ends.
        If gv.Rows.Cast(Of DataGridViewRow)().Any(Function(r) r.Cells(0).Tag = 0) Then

            e.HasMorePages = True
        Else

            e.HasMorePages = False
        End If




    End Sub

End Class
