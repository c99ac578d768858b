' Lists a client's paid bills for a date range and payment type in the grid `gv`, sums their
' values and prints them as a paged report. The client code is read from
' `mdiPrincipal.lblIdCliente` on every query. Loading fills the payment combo. The search button
' picks the cheque query when the combo reads "Cheque" and the general query otherwise. Both
' queries rebind `gv`, relabel eight columns, then refresh the total and the row count. Delete and
' return-to-open act on the current row's column 7 and then rerun the search. Printing keeps a
' done flag in each row's first-cell `Tag`, reset at `BeginPrint` and read across `PrintPage`
' calls.
Imports System.Drawing.Printing

Public Class FrmConsultaContasPagasTipoPagamento
    ''' <summary>
    ''' Shared by load, both queries and Button5; `deleta` builds its own local instance instead.
    ''' </summary>
    Dim cr As New Configuracoes()

    Private Sub FrmConsultaContasPagasTipoPagamento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim cod As String
        cod = mdiPrincipal.lblIdCliente.Text
        cboPagamento.DataSource = cr.CarregaPagamentos(cod).TbPagamento
        cboPagamento.DisplayMember = "Nome"
        ' ValueMember is "Carencia", but every query and test reads `cboPagamento.Text`, the
        ' "Nome" shown, so the value member plays no part in filtering.
        cboPagamento.ValueMember = "Carencia"
        ' Called directly so the cheque box visibility and its cleared text match the first bound
        ' item when the form opens.
        cboPagamento_SelectedValueChanged(cboPagamento, e)
    End Sub
    ''' <summary>
    ''' Passes both date boxes as raw text and the payment name as shown. The column setup below
    ''' assumes the result has at least eight columns in this order. `SomaProdução` and the report
    ''' read index 4 as the value. `deleta` and Button5 read index 7 as the record key, so
    ''' reordering breaks all of them.
    ''' </summary>
    Public Sub CarregaGrid()
        Dim cod As String
        Dim data1 As String
        Dim data2 As String
        Dim CodCliente As String
        cod = mdiPrincipal.lblIdCliente.Text

        data1 = Me.data1.Text
        data2 = Me.data2.Text
        CodCliente = cboPagamento.Text
        With gv
            .DataSource = cr.BuscaContasaPagasPeriodoPORPagamento(data1, data2, CodCliente, cod).TbContasPagar
            .Columns(0).Width = 90 'vencimento
            .Columns(0).HeaderText = "Vencimento"
            .Columns(1).Width = 210 'descrição
            .Columns(1).HeaderText = "Descrição"
            .Columns(2).Width = 220 'plano de contas
            .Columns(2).HeaderText = "Plano de Contas"
            .Columns(3).Width = 220 'CtCont
            .Columns(3).HeaderText = "Ct Cont." 'CtCont
            .Columns(4).Width = 100 'Valor
            .Columns(4).HeaderText = "Valor"
            .Columns(5).Width = 120 'dtLancamento
            .Columns(5).HeaderText = "Lancamento"
            .Columns(6).Width = 80 'status
            .Columns(6).HeaderText = "Status"
            .Columns(7).Width = 80
            .Columns(7).HeaderText = "IdNumero"

        End With

        SomaProdução()
        ' `lbltotal` receives the row count; the money sum goes to `TextBox1` inside
        ' `SomaProdução`.
        lbltotal.Text = gv.Rows.Count.ToString()
    End Sub

    ''' <summary>
    ''' Same flow and column layout as `CarregaGrid`, with `txtNch.Text` added as the cheque number
    ''' filter. Keep the two layouts in step.
    ''' </summary>
    Public Sub CarregaGrid_cheque()
        Dim cod As String
        Dim data1 As String
        Dim data2 As String
        Dim CodCliente As String
        Dim ch As String
        cod = mdiPrincipal.lblIdCliente.Text

        data1 = Me.data1.Text
        data2 = Me.data2.Text
        CodCliente = cboPagamento.Text
        ch = Me.txtNch.Text
        With gv
            .DataSource = cr.BuscaContasaPagasPeriodoPORPagamentoCH(data1, data2, CodCliente, cod, ch).TbContasPagar
            .Columns(0).Width = 90 'vencimento
            .Columns(0).HeaderText = "Vencimento"
            .Columns(1).Width = 210 'descrição
            .Columns(1).HeaderText = "Descrição"
            .Columns(2).Width = 220 'plano de contas
            .Columns(2).HeaderText = "Plano de Contas"
            .Columns(3).Width = 220 'CtCont
            .Columns(3).HeaderText = "Ct Cont." 'CtCont
            .Columns(4).Width = 100 'Valor
            .Columns(4).HeaderText = "Valor"
            .Columns(5).Width = 120 'dtLancamento
            .Columns(5).HeaderText = "Lancamento"
            .Columns(6).Width = 80 'status
            .Columns(6).HeaderText = "Status"
            .Columns(7).Width = 80
            .Columns(7).HeaderText = "IdNumero"

        End With

        SomaProdução()
        lbltotal.Text = gv.Rows.Count.ToString()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Exact, case-sensitive match on the displayed name, the same test
        ' `cboPagamento_SelectedValueChanged` uses to show the cheque box.
        If cboPagamento.Text = "Cheque" Then
            CarregaGrid_cheque()
        Else
            CarregaGrid()
        End If

    End Sub
    ''' <summary>
    ''' Adds column 4 of every row through late-bound conversion to Decimal. For example, values
    ''' 100.5 and 49.5 give 150, shown with two decimals in the current culture's format. If any
    ''' cell fails to convert, the exception is swallowed and `TextBox1` keeps its previous text.
    ''' </summary>
    Public Sub SomaProdução()
        Try
            Dim total As Decimal
            Dim linha As DataGridViewRow
            total = 0
            For Each linha In gv.Rows
                total += linha.Cells.Item(4).Value
            Next
            TextBox1.Text = FormatNumber(total, 2)
        Catch ex As Exception

        End Try

    End Sub
    Public Sub deleta()
        ' The confirmation is asked before checking that a row is selected, so with no row the
        ' user confirms and nothing happens.
        If MsgBox("Deseja Excluir este item ?", MsgBoxStyle.YesNo, "Excluir") = MsgBoxResult.Yes Then

            Dim cr As New Configuracoes
            Dim codigo As String
            Dim confirmado As Boolean
            If gv.CurrentRow Is Nothing Then Exit Sub
            ' The `IdNumero` column is passed as text to the delete call.
            codigo = gv.CurrentRow.Cells(7).Value.ToString

            confirmado = cr.DeletaContasPagas(codigo)

            If confirmado Then
                MsgBox("Cadastro Excluido com Sucesso", MsgBoxStyle.Exclamation, "Excluir")

                ' The reload filters as the search did, by txtNch too for Cheque.
                Button1_Click(Button1, EventArgs.Empty)
            End If

        End If

    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        deleta()
    End Sub
    ''' <summary>
    ''' Report state kept across `PrintPage` calls. `LinhaAtual` restarts at 0 on each page, while
    ''' `PaginaActual` is reset only in `Inicio_Impressao`.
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

    ''' <summary>
    ''' Each call creates a new `PrintDocument` and wires both handlers. The preview dialog then
    ''' drives rendering, and any exception raised here is shown in a message box.
    ''' </summary>
    Private Sub Imprimir_Fornecedores()
        Dim relatorio As Printing.PrintDocument

        Try

            RelatorioTitulo = "Contas a Pagas"
            relatorio = New Printing.PrintDocument
            AddHandler relatorio.PrintPage, AddressOf Me.Relatorio
            AddHandler relatorio.BeginPrint, AddressOf Me.Inicio_Impressao

            Dim preview As New PrintPreviewDialog
            With preview
                .Document = relatorio
                .WindowState = FormWindowState.Maximized
                .PrintPreviewControl.Zoom = 1
                .Text = RelatorioTitulo
                .ShowDialog()
            End With

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Marks every row as not yet printed and restarts page numbering, so each preview or print
    ''' pass starts from the first row.
    ''' </summary>
    Private Sub Inicio_Impressao(ByVal sender As Object, ByVal e As PrintEventArgs)
        Dim linha As DataGridViewRow
        For Each linha In Me.gv.Rows
            linha.Cells(0).Tag = 0
        Next
        PaginaActual = 1

    End Sub
    ''' <summary>
    ''' Each page draws the footer with the total and page number, the header, the date range and
    ''' the column bar, then the rows not yet flagged, until the page limit is reached.
    ''' </summary>
    Private Sub Relatorio(
                          ByVal sender As System.Object,
                          ByVal e As System.Drawing.Printing.PrintPageEventArgs
                  )


        ' Despite its name, this is the top margin; row positions are measured from it.
        Dim CentroDaPagina As Single = e.MarginBounds.Top
        Dim MargemDireita As Single = e.MarginBounds.Right
        Dim MargemEmBaixo As Single = e.MarginBounds.Bottom
        Dim MargemEsquerda As Single = e.MarginBounds.Left

        LinhaAtual = 0


        ' The total comes from `TextBox1`, so it reflects the last `SomaProdução` run, not the
        ' rows printed on this page.
        e.Graphics.DrawString("Contas Pagas:  " + TextBox1.Text, FonteNegrito, Brushes.Black, MargemDireita - 135, MargemEmBaixo + 20, New StringFormat)

        e.Graphics.DrawLine(CanetaDaImpressora, MargemEsquerda - 40, MargemEmBaixo + 15, MargemDireita + 20, MargemEmBaixo + 15)


        e.Graphics.DrawString("Página : " & PaginaActual, FonteRodape, Brushes.Black, MargemEsquerda + 270, MargemEmBaixo + 20, New StringFormat)

        e.Graphics.DrawString("CondSYS - Peldavio Solution", FontePeldavio, Brushes.Black, 600, 50, New StringFormat)

        e.Graphics.DrawLine(CanetaDaImpressora, MargemEsquerda - 40, 60, MargemDireita + 20, 60)

        e.Graphics.DrawString(data1.Text & " até " & data2.Text, FonteNormal, Brushes.Blue, 500, 110, New StringFormat)
        e.Graphics.DrawString(RelatorioTitulo.ToString, FonteTitulo, Brushes.Blue, MargemEsquerda, 80, New StringFormat)

        Dim brush As SolidBrush = New SolidBrush(Color.LightGray)

        Dim rect As Rectangle = New Rectangle(CInt(MargemEsquerda - 40), 135, CInt(MargemDireita - 40), 30)
        Dim region As Region = New Region(rect)
        e.Graphics.FillRegion(brush, region)
        e.Graphics.DrawRectangle(CanetaDaImpressora, MargemEsquerda - 40, 135, MargemDireita - 40, 30)
        e.Graphics.DrawString("Data", FonteNegrito, Brushes.Black, MargemEsquerda - 35, 142, New StringFormat)
        e.Graphics.DrawString("Descrição", FonteNegrito, Brushes.Black, MargemEsquerda + 70, 142, New StringFormat)
        e.Graphics.DrawString("Plano de Contas", FonteNegrito, Brushes.Black, MargemEsquerda + 357, 142, New StringFormat)
        e.Graphics.DrawString("Valor", FonteNegrito, Brushes.Black, MargemEsquerda + 600, 142, New StringFormat)




        ' The capacity uses the 9-point font height, but rows advance by the 15-point
        ' `EspacoEntreLinhas` height. With a 900-unit margin height and a font height of 15, this
        ' gives 900 / 15 - 30 = 30 rows.
        LinhasPorPagina = e.MarginBounds.Height / FonteNormal.GetHeight(e.Graphics) - 30



        For Each linha As DataGridViewRow In Me.gv.Rows
            ' Because `Tag` becomes 1 at the end of the body, this loop runs at most once per row.
            ' Once the page is full, the remaining rows keep `Tag` 0 and are drawn on the next
            ' page.
            While LinhaAtual < LinhasPorPagina AndAlso linha.Cells(0).Tag = 0
                PosicaoDaLinha = CentroDaPagina + LinhaAtual * EspacoEntreLinhas.GetHeight(e.Graphics)

                e.Graphics.DrawLine(CanetaDaImpressora, MargemEsquerda - 40, PosicaoDaLinha + 65, MargemDireita + 20, PosicaoDaLinha + 65)

                Dim data As String
                data = linha.Cells(0).Value.ToString
                ' The cell text is parsed back with `CDate` under the current culture before being
                ' printed as a short date.
                data = FormatDateTime(CDate(data), DateFormat.ShortDate)
                e.Graphics.DrawString(data, FonteNormal, Brushes.Black, MargemEsquerda - 33, PosicaoDaLinha + 70, New StringFormat)

                e.Graphics.DrawString(linha.Cells(1).Value.ToString, FonteNormal, Brushes.Black, MargemEsquerda + 70, PosicaoDaLinha + 70, New StringFormat)

                e.Graphics.DrawString(linha.Cells(2).Value.ToString, FonteNormal, Brushes.Black, MargemEsquerda + 357, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawString(linha.Cells(4).Value.ToString, FonteNormal, Brushes.Black, MargemEsquerda + 600, PosicaoDaLinha + 70, New StringFormat)

                e.Graphics.DrawLine(CanetaDaImpressora, MargemEsquerda - 40, PosicaoDaLinha + 65, MargemDireita + 20, PosicaoDaLinha + 65)

                LinhaAtual += 1

                linha.Cells(0).Tag = 1
            End While
        Next
        PaginaActual += 1

        ' Another page is requested while any row is still unflagged. An empty grid prints one
        ' page with only the header and footer.
        If gv.Rows.Cast(Of DataGridViewRow)().Any(Function(r) r.Cells(0).Tag = 0) Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Imprimir_Fornecedores()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
        ' The form is closed, then disposed explicitly.
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' Reopens the selected bill by sending status "Aberto" with its `IdNumero` and the client
    ''' code. On success it reruns the search with the current filters.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim cod As String
        Dim CodCliente As Integer
        Dim confirmado As Boolean

        ' The IdNumero text is converted to Integer on assignment, so it must be numeric. Without
        ' a selected row nothing is done.
        If gv.CurrentRow Is Nothing Then Exit Sub
        CodCliente = gv.CurrentRow.Cells.Item(7).Value.ToString

        Dim status As String
        status = "Aberto"

        cod = mdiPrincipal.lblIdCliente.Text

        confirmado = cr.RetornarContaPagar(CodCliente, status, cod)
        If confirmado Then
            MsgBox("Retorno de conta realizado com Sucesso!", MsgBoxStyle.Exclamation, "Baixar Conta")

            Button1_Click(Button1, e)
        End If
    End Sub

    Private Sub cboPagamento_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPagamento.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Shows the cheque number box and its label only for "Cheque". The box is cleared on every
    ''' change, so switching type drops any earlier cheque filter; the "True"/"False" strings are
    ''' converted to Boolean.
    ''' </summary>
    Private Sub cboPagamento_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboPagamento.SelectedValueChanged
        If cboPagamento.Text = "Cheque" Then
            txtNch.Visible = ("True")
            lblCH.Visible = ("True")
            txtNch.Text = ""

        Else
            txtNch.Visible = ("False")
            lblCH.Visible = ("False")
            txtNch.Text = ""
        End If
    End Sub
End Class
