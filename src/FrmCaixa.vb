' A cash-register form lists the cash entries for the client whose id sits in the main window and
' the date typed in, totals them, records new receipts and prints a paginated summary. On load it
' fills the payment-type and account-plan combos and the grid. Choosing a plan reloads its
' sub-plans and the sub-plan code, and typing a code selects the plan and sub-plan instead. Saving
' writes a cash entry and then a receivable whose date and value come from the payment type's
' grace days and fee. Printing marks each grid row through its first cell's Tag, so the page
' handler can resume on the next page.
Imports System.Drawing.Printing

Public Class FrmCaixa
    ''' <summary>
    ''' Shared instance used by load, grid and payment queries; the other routines create their own
    ''' local Configuracoes.
    ''' </summary>
    Private cr As New Configuracoes
    Private resultado As Boolean
    Private RelatorioTitulo As String
    ''' <summary>
    ''' Pagination state: LinhasPorPagina is recomputed and LinhaAtual reset on every page, while
    ''' PaginaActual is set to 1 at BeginPrint and advanced after each page.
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
    ''' Used only for its height as the row spacing of the report, never to draw text.
    ''' </summary>
    Private EspacoEntreLinhas As New Font("Arial", 15)
    Private Sub FrmCaixa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TipoPagamento()
        CarregaGV()
        ' Every query and write on this form is scoped by this client id.
        Dim UID As String = MdiPrincipal.lblIdCliente.Text
        cboplano.DataSource = cr.CarregaPlanoContas(UID).TbPlanodeContas
        cboplano.DisplayMember = "PlanodeContas"
        cboplano.ValueMember = "PlanodeContas"
        ' Calling the handler directly fills the sub-plan combo and code for the plan selected
        ' right after binding.
        cboplano_SelectedValueChanged(cboplano, e)
    End Sub
    Sub carregaCodPlano()
        Dim cr As New Configuracoes
        Dim numero As String = txtCodPlano.Text
        Dim uid As String = MdiPrincipal.lblIdCliente.Text

        ' The lookup stores plan and sub-plan in properties of this same instance, read on the
        ' next lines; the returned flag is not consulted.
        Dim result As Boolean = cr.BuscaCodigoPlanodeContas(numero, uid)
        Dim plano As String = cr.BuscaCodigoPlanodeContasPlano
        Dim subplano As String = cr.BuscaCodigoPlanodeContasSubPlano
        ' Plan is set first because changing it reloads the sub-plan list through
        ' cboplano_SelectedValueChanged; only then can the sub-plan text match an item.
        cboplano.Text = plano
        CboPlanodeContas.Text = subplano
    End Sub
    Sub CarregaCodPlano2()
        Dim cr As New Configuracoes
        Dim CodigoSubPlano As String
        Dim conta As String = cboplano.Text
        Dim plano As String = CboPlanodeContas.Text
        Dim uid As String = MdiPrincipal.lblIdCliente.Text
        ' Reverse of carregaCodPlano: plan and sub-plan text give the code, read back from a
        ' property of the same instance.
        Dim resultado As Boolean = cr.BuscaCodigoPlanodeContasCODIGO(conta, plano, uid)
        CodigoSubPlano = cr.BuscaCodigoPlanodeContasCodigoSubPlano
        txtCodPlano.Text = CodigoSubPlano
    End Sub
    Sub carregacomboPlano()
        Dim cr As New Configuracoes
        Dim planos As String = cboplano.Text
        Dim UID As String = MdiPrincipal.lblIdCliente.Text
        ' Rebinding changes the sub-plan selection, which runs CarregaCodPlano2 again through
        ' CboPlanodeContas_SelectedValueChanged.
        CboPlanodeContas.DataSource = cr.ConsultaSubPlano(planos, UID).TbSubPlanodeContas
        CboPlanodeContas.DisplayMember = "SubPlano"
        CboPlanodeContas.ValueMember = "SubPlano"
    End Sub
    Sub SomaProdução()
        Try
            Dim soma As Decimal
            For Each row As DataGridViewRow In gv.Rows
                ' Column 3 holds the value. If any cell cannot be added, the catch clears the
                ' total.
                soma += row.Cells(3).Value
            Next
            ' Decimal keeps two places, so rows of 10.50 and 4.50 show 15.00 in the current
            ' culture's format.
            TextBox1.Text = soma
        Catch ex As Exception
            TextBox1.Text = ""

        End Try

    End Sub
    Sub CarregaGV()
        Try
            Dim uid As String = MdiPrincipal.lblIdCliente.Text
            ' The date text is converted implicitly; text that is not a date falls to the empty
            ' catch and leaves the grid as it was.
            Dim data As Date = txtdata.Text
            gv.DataSource = cr.ConsultaCaixa(uid, data).TbCaixa
            With gv
                ' Column roles assumed here and elsewhere: 0 is the id used by deleta, 1 the date,
                ' 2 the payment type, 3 the value summed and printed; 4 is hidden.
                .Columns(0).Width = 30
                .Columns(1).Width = 100
                .Columns(2).Width = 200
                .Columns(3).Width = 100
                .Columns(4).Width = 30
                .Columns(4).Visible = False
            End With
            ' The total is recomputed after every reload, so it always matches the rows on screen.
            SomaProdução()
        Catch ex As Exception

        End Try
    End Sub

    Sub TipoPagamento()
        Dim uid As String = MdiPrincipal.lblIdCliente.Text
        cboPagamento.DataSource = cr.CarregaPagamentos(uid).TbPagamento
        cboPagamento.DisplayMember = "Nome"
        cboPagamento.ValueMember = "Nome"
    End Sub

    Sub Cadastra()
        Dim cr As New Configuracoes
        Dim data As String = txtdata.Text
        Dim TipoPagamento As String = cboPagamento.Text
        Dim valor As String = txtValor.Text
        Dim uid As String = MdiPrincipal.lblIdCliente.Text
        ' First write is the raw cash entry; if it is refused nothing else is written.
        Dim resultado As Boolean = cr.CadastrarCaixa(data, TipoPagamento, valor, uid)
        If resultado = False Then
            MsgBox("Cadastro Recusado!", MsgBoxStyle.Exclamation, "Cadastro")
            Exit Sub
        End If
        Dim cpg As String = cboPagamento.Text

        ' Fills gCarenciaPagamento and gtaxaPagamento on this instance for the chosen payment
        ' type.
        cr.CarregaCarenciaPagamento(cpg, uid)

        Dim carencia As String = cr.gCarenciaPagamento
        Dim taxa As String = cr.gtaxaPagamento
        Dim dias As Integer
        dias = carencia
        ' data now holds the due date: a grace of 30 days moves the entry date 30 days ahead.
        data = DateAdd(DateInterval.Day, dias, CDate(txtdata.Text))
        Dim valortaxa As Decimal
        Dim v1 As Decimal = txtValor.Text
        Dim t1 As Decimal = taxa
        ' The fee is a percentage of the value: 100.00 at fee 2.5 gives 2.50, leaving 97.50 as the
        ' net value.
        Dim calculoTaxa As Decimal = (v1 * t1) / 100
        valortaxa = v1 - calculoTaxa

        ' Rounded to two places before it is stored as text in valor.
        valortaxa = FormatNumber(valortaxa, 2)
        Dim CondicaoConta As String = "Aberto"
        Dim historico, recebimento, plano, pagamento, codigo As String
        uid = MdiPrincipal.lblIdCliente.Text
        ' The history text records both the cash date and the computed due date.
        historico = "Caixa - " & txtdata.Text & " - dia da Receita " & data
        TipoPagamento = cboPagamento.Text
        plano = CboPlanodeContas.Text
        pagamento = cboPagamento.Text
        valor = valortaxa
        Dim codigoPlano As String = cboplano.Text
        Dim codigoSubPlano As String = txtCodPlano.Text
        ' Second write, the receivable with the net value and due date; the messages below report
        ' only this call, and the cash entry from the first write already exists either way.
        resultado = cr.PlanoRecebimento(data, historico, TipoPagamento, plano, pagamento, valor, CondicaoConta,
                                        codigoPlano, codigoSubPlano, uid)

        If resultado = True Then
            MsgBox("Cadastro Realizado com Sucesso!", MsgBoxStyle.Exclamation, "Cadastro")
            CarregaGV()
        Else
            MsgBox("Cadastro Recusado!", MsgBoxStyle.Exclamation, "Cadastro")
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Cadastra()
    End Sub

    Private Sub txtValor_LostFocus(sender As Object, e As EventArgs) Handles txtValor.LostFocus
        Try
            ' Reformats to two decimals on leaving the box; text that is not numeric stays as
            ' typed.
            txtValor.Text = FormatNumber(txtValor.Text, 2)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtValor_TextChanged(sender As Object, e As EventArgs) Handles txtValor.TextChanged
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Imprimir_Fornecedores()
    End Sub


    Private Sub Imprimir_Fornecedores()
        Try
            RelatorioTitulo = "Resumo de Caixa"
            ' Both objects are disposed after the preview closes; the preview runs BeginPrint and
            ' PrintPage, and printing from the dialog runs them again, which is why BeginPrint
            ' resets every row.
            Using Doc As PrintDocument = New PrintDocument
                AddHandler Doc.PrintPage, AddressOf Relatorio
                AddHandler Doc.BeginPrint, AddressOf Inicio_Impressao
                Using Visualizacao As New PrintPreviewDialog
                    With Visualizacao
                        .Document = Doc
                        .WindowState = FormWindowState.Maximized
                        .PrintPreviewControl.Zoom = 1
                        .Text = RelatorioTitulo
                        .ShowDialog()
                    End With
                End Using
            End Using
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    Private Sub Inicio_Impressao(sender As Object, e As PrintEventArgs)
        For Each row As DataGridViewRow In gv.Rows
            ' Tag 0 means not yet printed; resetting it lets each print run start from the first
            ' row.
            row.Cells(0).Tag = 0
        Next
        PaginaActual = 1
    End Sub

    Private Sub Relatorio(sender As Object, e As PrintPageEventArgs)
        Dim Topo As Single = e.MarginBounds.Top
        Dim Direita As Single = e.MarginBounds.Right
        Dim Fundo As Single = e.MarginBounds.Bottom
        Dim Esquerda As Single = e.MarginBounds.Left
        LinhaAtual = 0
        ' Header, footer and the grid-wide total are drawn on every page, not just the last.
        e.Graphics.DrawString("Total:  " & TextBox1.Text, FonteNegrito, Brushes.Black, Direita - 135, Fundo + 20, New StringFormat)
        e.Graphics.DrawLine(CanetaDaImpressora, Esquerda - 40, Fundo + 15, Direita + 20, Fundo + 15)
        e.Graphics.DrawString("Página : " & PaginaActual, FonteRodape, Brushes.Black, Esquerda + 270, Fundo + 20, New StringFormat)
        e.Graphics.DrawString("PrideLor - Peldavio Solution", FontePeldavio, Brushes.Black, 600, 50, New StringFormat)
        e.Graphics.DrawLine(CanetaDaImpressora, Esquerda - 40, 60, Direita + 20, 60)
        e.Graphics.DrawString(RelatorioTitulo.ToString, FonteTitulo, Brushes.Blue, Esquerda, 80, New StringFormat)
        'TÍTULOS
        Dim Cor As SolidBrush = New SolidBrush(Color.LightGray)
        ' The header band starts at Esquerda - 40 and takes Direita - 40 as its width.
        Dim Quadrado As Rectangle = New Rectangle(Esquerda - 40, 135, Direita - 40, 30)
        Dim Regiao As Region = New Region(Quadrado)
        e.Graphics.FillRegion(Cor, Regiao)
        Regiao.Dispose()
        Cor.Dispose()
        e.Graphics.DrawRectangle(CanetaDaImpressora, Esquerda - 40, 135, Direita - 40, 30)
        e.Graphics.DrawString("Data", FonteNegrito, Brushes.Black, Esquerda - 35, 142, New StringFormat)
        e.Graphics.DrawString("Tipo de Pagamento", FonteNegrito, Brushes.Black, Esquerda + 70, 142, New StringFormat)
        e.Graphics.DrawString("Valor.", FonteNegrito, Brushes.Black, Esquerda + 500, 142, New StringFormat)
        ' Row capacity is the margin height over the normal font's line height, minus 40: a
        ' 900-unit margin and a 15-unit line give 60 - 40 = 20 rows. Rows are then spaced by
        ' EspacoEntreLinhas' larger height.
        LinhasPorPagina = e.MarginBounds.Height / FonteNormal.GetHeight(e.Graphics) - 40
        For Each row As DataGridViewRow In gv.Rows
            ' The loop body runs at most once per row, since Tag becomes 1 inside it; printed rows
            ' are skipped, and once the page is full the rest keep Tag 0 for the next page.
            While LinhaAtual < LinhasPorPagina AndAlso row.Cells(0).Tag = 0
                PosicaoDaLinha = Topo + (LinhaAtual * EspacoEntreLinhas.GetHeight(e.Graphics))
                e.Graphics.DrawLine(CanetaDaImpressora, Esquerda - 40, PosicaoDaLinha + 65, Direita + 20, PosicaoDaLinha + 65)

                ' The date cell is turned into text and shown as a short date.
                Dim data1 As String = row.Cells(1).Value.ToString
                data1 = FormatDateTime(data1, DateFormat.ShortDate)
                e.Graphics.DrawString(data1, FonteNormal, Brushes.Black, Esquerda - 33, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawString(row.Cells(2).Value.ToString, FonteNormal, Brushes.Black, Esquerda + 70, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawString(row.Cells(3).Value.ToString, FonteNormal, Brushes.Black, Esquerda + 500, PosicaoDaLinha + 70, New StringFormat)
                e.Graphics.DrawLine(CanetaDaImpressora, Esquerda - 40, PosicaoDaLinha + 65, Direita + 20, PosicaoDaLinha + 65)
                LinhaAtual += 1
                row.Cells(0).Tag = 1 ' foi impresso
            End While
        Next
        PaginaActual += 1
        ' Another page is requested while any row still has Tag 0.
        If gv.Rows.Cast(Of DataGridViewRow)().Any(Function(r) CInt(r.Cells(0).Tag) = 0) Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        deleta()
    End Sub
    Sub deleta()
        ' Without a selected row there is nothing to delete.
        If gv.CurrentRow Is Nothing Then Exit Sub
        If MsgBox("Deseja Excluir este item ?", MsgBoxStyle.YesNo, "Excluir") = MsgBoxResult.Yes Then
            Dim sr As New Configuracoes
            ' Column 0 holds the id passed to the delete.
            Dim ID As String = gv.CurrentRow.Cells(0).Value.ToString

            Dim resultado As Boolean = sr.DeletaItensCAIXA(ID)
            If resultado = True Then
                MsgBox("Cadastro Excluido com Sucesso", MsgBoxStyle.Exclamation, "Excluir")
                CarregaGV()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Leaving the code box selects the matching plan and sub-plan.
    ''' </summary>
    Private Sub txtCodPlano_LostFocus(sender As Object, e As EventArgs) Handles txtCodPlano.LostFocus
        carregaCodPlano()
    End Sub

    Private Sub txtCodPlano_TextChanged(sender As Object, e As EventArgs) Handles txtCodPlano.TextChanged

    End Sub

    Private Sub cboplano_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboplano.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' A plan change reloads its sub-plans first, then the code for the pair.
    ''' </summary>
    Private Sub cboplano_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboplano.SelectedValueChanged
        carregacomboPlano()
        CarregaCodPlano2()
    End Sub

    Private Sub CboPlanodeContas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboPlanodeContas.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' A sub-plan change only refreshes the code shown in txtCodPlano.
    ''' </summary>
    Private Sub CboPlanodeContas_SelectedValueChanged(sender As Object, e As EventArgs) Handles CboPlanodeContas.SelectedValueChanged
        CarregaCodPlano2()
    End Sub
End Class
