' Lists paid bills whose payment date falls between the two date boxes for the client shown on the
' main MDI form, totals them, and lets the user delete a bill, set it back to open, or print the
' list. CarregaGrid fetches the table from a Configuracoes instance, labels the columns by
' position and then calls SomaProdução. Delete and return both reload the grid after success.
' Printing uses a PrintDocument whose BeginPrint handler clears a Tag flag on every row before the
' PrintPage handler draws pages, so the grid rows themselves carry the paging state from one page
' to the next.
Imports System.Drawing.Printing
Public Class FrmConsultaContasPagasPORDataPagamento
    Dim cr As New Configuracoes
    Dim RelatorioTitulo As String
    ''' <summary>
    ''' Recomputed on each page from the margin height, then compared against LinhaAtual, which
    ''' restarts at zero on every page.
    ''' </summary>
    Dim LinhasPorPagina As Single = 0
    Dim PosicaoDaLinha As Single = 0
    Dim LinhaAtual As Integer = 0
    ''' <summary>
    ''' Set to 1 when printing begins and advanced after each page, so the footer number restarts on
    ''' every preview or print run.
    ''' </summary>
    Dim PaginaActual As Integer = 0

    Dim CanetaDaImpressora As New System.Drawing.Pen(Color.Black, 1)
    Dim FonteNegrito As New Font("Arial", 9, FontStyle.Bold)
    Dim FontePeldavio As New Font("Arial", 7, FontStyle.Regular)
    Dim FonteTitulo As New Font("Arial", 15, FontStyle.Bold)
    Dim FonteRodape As New Font("Arial", 7)
    Dim FonteNormal As New Font("Arial", 9)
    ''' <summary>
    ''' Used only to measure the vertical step between printed rows, never to draw text.
    ''' </summary>
    Dim EspacoEntreLinhas As New Font("Arial", 15)
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        CarregaGrid()
    End Sub

    Public Sub CarregaGrid()
        Dim clid As String = MdiPrincipal.lblIdCliente.Text
        Dim dt1 As String = data1.Text
        Dim dt2 As String = data2.Text
        With gv
            ' Columns are formatted by position, so the returned table must keep this column
            ' order. Index 4 is summed and printed as the amount, and index 7 is the identifier
            ' used by delete and return.
            .DataSource() = cr.BuscaContasaPagasPeriodoPORDATAPAGA(dt1, dt2, clid).TbContasPagar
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
        SomaProdução()
        ' Shows the number of rows, while the money total goes to TextBox1.
        lbltotal.Text = gv.Rows.Count.ToString
    End Sub
    Public Sub SomaProdução()
        Try
            Dim total As Decimal
            For Each dgvr As DataGridViewRow In gv.Rows
                ' Adds each cell of column 4 through late-bound conversion. If a value can't
                ' become a Decimal, the empty catch below leaves TextBox1 with its previous text.
                total += dgvr.Cells(4).Value
            Next
            TextBox1.Text = FormatNumber(total, 2)
        Catch ex As Exception

        End Try
    End Sub

    Public Sub deleta()
        Dim carregar = MsgBox("Deseja Excluir este item ?", vbYesNo, "Excluir")
        If carregar = vbYes Then
            Dim payment = New Configuracoes()

            ' Checked after the confirmation, so with no selected row the user is asked and then
            ' nothing happens.
            If gv.CurrentRow Is Nothing Then Exit Sub
            Dim ContasApagar As String = gv.CurrentRow.Cells(7).Value.ToString()

            ' The grid reloads only when the deletion reports True. On False, no message is shown.
            Dim DeletaContaPagar As Boolean = payment.DeletaContasPagas(ContasApagar)

            If DeletaContaPagar Then
                MsgBox("Cadastro Excluido com Sucesso", MsgBoxStyle.Exclamation, "Excluir")
                CarregaGrid()
            End If

        End If
    End Sub
    Private Sub Imprimir_Fornecedores()
        Try
            RelatorioTitulo = "Contas a Pagas"
            Dim Relat As New System.Drawing.Printing.PrintDocument
            ' Both handlers are attached to a new document on every call, so each preview starts
            ' with its own page state.
            AddHandler Relat.PrintPage, AddressOf Relatorio
            AddHandler Relat.BeginPrint, AddressOf Inicio_Impressao
            Dim mostraPrevia As New PrintPreviewDialog
            With mostraPrevia
                .Document = Relat
                .WindowState = FormWindowState.Maximized
                .PrintPreviewControl.Zoom = 1
                .Text = RelatorioTitulo
                .ShowDialog()
            End With
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
    Private Sub Inicio_Impressao(sender As Object, e As PrintEventArgs)
        For Each linha As DataGridViewRow In gv.Rows
            ' A Tag of 0 means the row still has to be printed, and Relatorio sets it to 1.
            ' Without this reset, printing again from the preview would find every row already
            ' done and draw no rows.
            linha.Cells(0).Tag = 0
        Next
        PaginaActual = 1
    End Sub

    Private Sub Relatorio(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)
        Dim larguraImpressao As Single = e.MarginBounds.Top
        Dim margemDireita As Single = e.MarginBounds.Right
        Dim margemInferior As Single = e.MarginBounds.Bottom
        Dim margemEsquerda As Single = e.MarginBounds.Left
        ' Row numbering restarts on each page, while the Tag flags record which rows were already
        ' printed.
        LinhaAtual = 0

        e.Graphics.DrawString("Total a pagar:  " & TextBox1.Text, FonteNegrito, System.Drawing.Brushes.Black, margemDireita - 135, margemInferior + 20, New StringFormat)
        e.Graphics.DrawLine(CanetaDaImpressora, margemEsquerda - 40, margemInferior + 15, margemDireita + 20, margemInferior + 15)  'rodape
        e.Graphics.DrawString("Página : " & PaginaActual, FonteRodape, System.Drawing.Brushes.Black, margemEsquerda + 270, margemInferior + 20, New StringFormat)

        'Cabecalho
        e.Graphics.DrawString("ManagerSYS - Peldavio Solution", FontePeldavio, System.Drawing.Brushes.Black, 600, 50, New StringFormat)
        e.Graphics.DrawLine(CanetaDaImpressora, margemEsquerda - 40, 60, margemDireita + 20, 60)
        e.Graphics.DrawString(data1.Text & " até " & data2.Text, FonteNormal, System.Drawing.Brushes.Blue, 500, 110, New StringFormat)
        e.Graphics.DrawString(RelatorioTitulo.ToString, FonteTitulo, System.Drawing.Brushes.Blue, margemEsquerda, 80, New StringFormat)

        Dim Preencimento As New SolidBrush(Color.LightGray)
        Dim TamanhoPreenchimento As New Rectangle(margemEsquerda - 40, 135, margemDireita - 40, 30)
        Dim IntervaloTamanhoPreencimento As New Region(TamanhoPreenchimento)
        e.Graphics.FillRegion(Preencimento, IntervaloTamanhoPreencimento)

        e.Graphics.DrawRectangle(CanetaDaImpressora, margemEsquerda - 40, 135, margemDireita - 40, 30)
        e.Graphics.DrawString("Data", FonteNegrito, System.Drawing.Brushes.Black, margemEsquerda - 35, 142, New StringFormat)

        e.Graphics.DrawString("Descrição", FonteNegrito, System.Drawing.Brushes.Black, margemEsquerda + 70, 142, New StringFormat)
        e.Graphics.DrawString("Plano de Contas", FonteNegrito, System.Drawing.Brushes.Black, margemEsquerda + 357, 142, New StringFormat)
        e.Graphics.DrawString("Valor", FonteNegrito, System.Drawing.Brushes.Black, margemEsquerda + 600, 142, New StringFormat)

        ' With a margin height of 900 and a font height of 15, 900/15 - 30 gives 30, so rows 0
        ' through 29 fit on the page. Subtracting 30 leaves room for the header and footer.
        LinhasPorPagina = e.MarginBounds.Height / FonteNormal.GetHeight(e.Graphics) - 30
        For Each linha As DataGridViewRow In gv.Rows
            Dim vencimento As String
            ' Runs at most once per row, since the row's Tag becomes 1 inside the loop. Rows
            ' printed on earlier pages are skipped, and once the page is full the remaining rows
            ' keep Tag 0 for the next page.
            While LinhaAtual < LinhasPorPagina AndAlso linha.Cells(0).Tag = 0
                PosicaoDaLinha = larguraImpressao + (LinhaAtual * EspacoEntreLinhas.GetHeight(e.Graphics))
                e.Graphics.DrawLine(CanetaDaImpressora, margemEsquerda - 40, PosicaoDaLinha + 65, margemDireita + 20, PosicaoDaLinha + 65)

                ' Column 0 is formatted as a short date, so a value that can't be read as a date
                ' will fail here during printing.
                vencimento = linha.Cells(0).Value.ToString()
                vencimento = FormatDateTime((vencimento), DateFormat.ShortDate)
                e.Graphics.DrawString(vencimento, FonteNormal, System.Drawing.Brushes.Black, margemEsquerda - 33, PosicaoDaLinha + 70, New StringFormat)

                e.Graphics.DrawString(linha.Cells(1).Value.ToString(), FonteNormal, System.Drawing.Brushes.Black, margemEsquerda + 70, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawString(linha.Cells(2).Value.ToString(), FonteNormal, System.Drawing.Brushes.Black, margemEsquerda + 357, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawString(linha.Cells(4).Value.ToString(), FonteNormal, System.Drawing.Brushes.Black, margemEsquerda + 600, PosicaoDaLinha + 70, New StringFormat)

                e.Graphics.DrawLine(CanetaDaImpressora, margemEsquerda - 40, PosicaoDaLinha + 65, margemDireita + 20, PosicaoDaLinha + 65)
                LinhaAtual += 1
                linha.Cells(0).Tag = 1
            End While
        Next
        PaginaActual += 1
        ' Another page is requested while any row is still unprinted. An empty grid yields one
        ' page with only the header and footer.
        If gv.Rows.Cast(Of DataGridViewRow)().Any(Function(r) r.Cells(0).Tag = 0) Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        deleta()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Imprimir_Fornecedores()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' A non-numeric IdNumero makes this conversion throw; with an empty grid nothing is done.
        If gv.CurrentRow Is Nothing Then Exit Sub
        Dim IdNumero As Integer = CType(gv.CurrentRow.Cells(7).Value.ToString(), Integer)

        Dim status As String = "Aberto"
        ' The selected bill is sent back with status Aberto for the client on the main form. The
        ' grid reloads only when the call reports True.
        Dim idcliente As String = MdiPrincipal.lblIdCliente.Text

        Dim RetornarContasaPagar As Boolean = cr.RetornarContaPagar(IdNumero, status, idcliente)

        If RetornarContasaPagar Then
            MsgBox("Retorno de conta realizado com Sucesso!", MsgBoxStyle.Exclamation, "Baixar Conta")
            CarregaGrid()
        End If
    End Sub
End Class
