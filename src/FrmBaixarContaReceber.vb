''' <summary>
''' Settles a receivable for the client whose id is held in the main MDI window's label. The user
''' picks an entry in the grid and a bank account, and the payment is recorded. Load fills the bank
''' combo, shows that bank's agency and account, fills the grid and disables the pay button. A grid
''' click copies the row's code, its value and a derived entry number into the text boxes, which
''' enables Button4. On success Button4 marks the entry paid, writes a bank statement line and a
''' ledger line from the still-selected row, reloads the grid, clears the fields and has the main
''' window refresh its totals.
''' </summary>
Public Class FrmBaixarContaReceber
    ''' <summary>
    ''' Shared data-access object; CarregaAgencia reads agency and account back from properties set
    ''' during BuscaAgenciaeConta, so both steps must use this same instance.
    ''' </summary>
    Dim cr As New Configuracoes


    ''' <summary>
    ''' CarregaAgencia must follow CarregaBanco so SelectedValue already holds the first bank's
    ''' IdNumero; the last call runs with txtCod empty, so Button4 starts disabled.
    ''' </summary>
    Private Sub FrmBaixarContaReceber_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CarregaBanco()
        CarregaAgencia()
        CarregaGVtodos()
        CarregaBotaoPagamento()

    End Sub
    ''' <summary>
    ''' Needs txtCod already set from column 6 of the current row. The paid amount starts as the
    ''' row's value in column 3 and can be edited before settling.
    ''' </summary>
    Public Sub CarregaLancamento()

        Dim onum As Date = Gv.CurrentRow.Cells(0).Value.ToString
        Dim odoc As String = txtCod.Text
        ' The due date from column 0 becomes text in the current culture's short form, so code 15
        ' with a date written with slashes gives 15 followed by the date's digits once the slashes
        ' are removed.
        Dim OnumLanc As String = odoc & onum
        OnumLanc = Replace(OnumLanc, "/", "")
        txtNumeroLancamento.Text = OnumLanc

        'VALOR 
        Dim ovalor As String = Gv.CurrentRow.Cells(3).Value.ToString
        txtvalorPago.Text = ovalor

    End Sub

    Sub CarregaBanco()

        Dim idCliente As String = My.Forms.MdiPrincipal.lblIdCliente.Text
        cboBanco.DataSource = cr.CarregaBancos(idCliente).TbBanco
        cboBanco.DisplayMember = "Banco"
        cboBanco.ValueMember = "IdNumero"
    End Sub
    ''' <summary>
    ''' Converting txtCod and txtdataRec throws on empty or invalid text before anything is saved.
    ''' Either way the grid is reloaded with the filter that matches CheckBox1.
    ''' </summary>
    Sub CarregaPagamento()
        Dim codReceber As Integer = txtCod.Text
        Dim ObancoNumCon As String = NumeroBancoTextBox1.Text
        Dim ObancoNome As String = cboBanco.Text
        Dim ObancoAg As String = AgenciaTextBox1.Text
        Dim oNumLancamento As String = txtNumeroLancamento.Text
        Dim oValor As String = txtvalorPago.Text
        Dim ostatus As String = "Pago"
        Dim ocadastro As Date = txtdataRec.Text
        Dim OidCliente As String = My.Forms.MdiPrincipal.lblIdCliente.Text

        Dim BaixaCAP As Boolean = cr.BaixaContaReceber(codReceber, ObancoNumCon, ObancoNome, ObancoAg, oNumLancamento, oValor, ostatus, ocadastro, OidCliente)

        If BaixaCAP = True Then

            MsgBox("Conta Baixa com sucesso!", MsgBoxStyle.Exclamation, "Baixar Conta")
            ' Statement and ledger are written before the reload because both read Gv.CurrentRow,
            ' which the new data source replaces; Limpa comes last since they also read the bank
            ' and value boxes.
            CarregaExtrato()
            CadastraBalancete()
            If CheckBox1.Checked = True Then
                CarregaGV()
            Else
                CarregaGVtodos()
            End If
            Limpa()
        Else
            MsgBox("Operação não Realizada", MsgBoxStyle.Exclamation, "Baixar Conta")
            If CheckBox1.Checked = True Then
                CarregaGV()
            Else
                CarregaGVtodos()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Records the received amount as a credit with zero debit under the row's description, tagged
    ''' CRED for the selected bank.
    ''' </summary>
    Sub CadastraBalancete()

        Dim Odatareceber As Date = txtdataRec.Text
        Dim OConta As String = Gv.CurrentRow.Cells(1).Value.ToString()
        Dim OValorDebito As Decimal = "0,00"
        Dim OValorCredito As Decimal = txtvalorPago.Text

        Dim OTIPO As String = "CRED"

        Dim OidCliente As Integer = My.Forms.MdiPrincipal.lblIdCliente.Text

        Dim ogSaldoInicial As Decimal
        Dim Ocr As New Configuracoes
        Dim bcadastro As Boolean
        Dim NomeBanco As String = cboBanco.Text

        ' CarregaSaldoInicial leaves its result in gSaldoInicial on the same Ocr instance, so the
        ' read must follow the call.
        Ocr.CarregaSaldoInicial(OidCliente, NomeBanco)
        ogSaldoInicial = Ocr.gSaldoInicial


        ' New balance is the stored initial balance plus the credit: an initial 1000 and 250
        ' received give 1250.
        Dim OSaldo As Decimal = ogSaldoInicial + OValorCredito


        bcadastro = Ocr.CadastraBalancete(Odatareceber, OConta, OValorDebito, OValorCredito, OSaldo, OidCliente, OTIPO, NomeBanco)


    End Sub

    ''' <summary>
    ''' Setting SelectedIndex to -1 does not raise SelectionChangeCommitted, so the agency and
    ''' account boxes stay cleared; the empty code then disables Button4.
    ''' </summary>
    Public Sub Limpa()
        txtCod.Text = ""
        NumeroBancoTextBox1.Text = ""
        AgenciaTextBox1.Text = ""
        txtNumeroLancamento.Text = ""
        txtvalorPago.Text = ""
        cboBanco.Text = ""
        cboBanco.SelectedIndex = -1
        CarregaBotaoPagamento()
    End Sub
    ''' <summary>
    ''' Lists entries matching the date typed in data1. The column setup assumes TbReceber has at
    ''' least seven columns in this order, and other methods rely on column 0 as the due date, 1 as
    ''' the description, 3 as the value and 6 as the code. Any error is caught and no message is
    ''' shown.
    ''' </summary>
    Sub CarregaGV()
        Dim buscar As String = data1.Text
        Try
            Dim OidCliente As String = My.Forms.MdiPrincipal.lblIdCliente.Text
            With Gv
                .DataSource = cr.BuscaContasaPagasRecebidas(buscar, OidCliente).TbReceber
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
                .Columns(6).Width = 30
                .Columns(6).HeaderText = "Cod"
            End With
        Catch ex As Exception

        End Try

    End Sub
    Sub CarregaGVtodos()
        Dim buscar As String = FormatDateTime(Now, DateFormat.ShortDate)
        Dim OidCliente As String = My.Forms.MdiPrincipal.lblIdCliente.Text
        With Gv
            .DataSource = cr.BuscaContasaPagasRecebidasTODOS(buscar, OidCliente).TbReceber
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
            .Columns(6).Width = 30
            .Columns(6).HeaderText = "Cod"
        End With
    End Sub
    ''' <summary>
    ''' Passes the combo's ValueMember, IdNumero, to the lookup, then reads agency and account from
    ''' cr after that call has set them.
    ''' </summary>
    Sub CarregaAgencia()
        Dim banco, Agencia, Conta, val As String
        Dim OidCliente As String = My.Forms.MdiPrincipal.lblIdCliente.Text
        banco = cboBanco.SelectedValue
        val = cr.BuscaAgenciaeConta(banco)
        Agencia = cr.BuscaAgenciaeContaAGENCIA
        Conta = cr.BuscaAgenciaeContaCONTA
        NumeroBancoTextBox1.Text = Conta
        AgenciaTextBox1.Text = Agencia
    End Sub

    Private Sub cboBanco_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBanco.SelectedIndexChanged

    End Sub

    Private Sub cboBanco_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBanco.SelectedValueChanged

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Close()
        Dispose()
    End Sub


    ''' <summary>
    ''' The main window's receivable and overall balances are refreshed whether or not the
    ''' settlement succeeded.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        CarregaPagamento()
        My.Forms.MdiPrincipal.BuscaSaldoReceber()
        My.Forms.MdiPrincipal.BuscaSaldoGeral()
    End Sub
    ''' <summary>
    ''' Writes a statement line with status Recebido, using the row's due date text, the derived
    ''' entry number and the possibly edited amount.
    ''' </summary>
    Sub CarregaExtrato()
        Dim ocr As New Configuracoes
        Dim ocadastro As String = Gv.CurrentRow.Cells(0).Value.ToString()
        Dim ONomeBanco As String = cboBanco.Text
        Dim Onumlancamento As String = txtNumeroLancamento.Text
        Dim OValor As Decimal = txtvalorPago.Text
        Dim ostatus As String = "Recebido"
        Dim oDescricao As String = Gv.CurrentRow.Cells(1).Value.ToString()
        Dim bcadastro As Boolean
        Dim OidCliente As String = My.Forms.MdiPrincipal.lblIdCliente.Text


        bcadastro = ocr.CadastraExtratoBanco(ocadastro, ONomeBanco, Onumlancamento, OValor, ostatus, oDescricao, OidCliente)

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        CarregaGV()
    End Sub

    Private Sub Gv_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Gv.CellClick

        ' Skips clicks when the grid has no current row, such as when the list is empty.
        If Gv.CurrentRow Is Nothing Then Exit Sub
        Dim ocod As String = Gv.CurrentRow.Cells(6).Value.ToString
        txtCod.Text = ocod

        ' txtCod must be set before these calls because the button state and the entry number both
        ' read it.
        CarregaBotaoPagamento()
        CarregaLancamento()
    End Sub
    ''' <summary>
    ''' Button4 is enabled only while an entry code is present, so a row must be clicked after each
    ''' clear before settling.
    ''' </summary>
    Sub CarregaBotaoPagamento()
        If txtCod.Text = "" Then
            Button4.Enabled = False
        Else
            Button4.Enabled = True
        End If
    End Sub


    Private Sub Gv_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Gv.CellContentClick

    End Sub


    Private Sub txtvalorPago_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtvalorPago.LostFocus
        Try
            ' Reformats the amount with two decimals in the current culture's style; non-numeric
            ' text makes FormatNumber throw, which is caught, leaving the text as typed.
            txtvalorPago.Text = FormatNumber(txtvalorPago.Text, 2, , , )
        Catch ex As Exception

        End Try
    End Sub


    Private Sub txtvalorPago_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtvalorPago.TextChanged

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Habilita()
    End Sub
    ''' <summary>
    ''' Checking shows the date filter and its search button but keeps the current grid until
    ''' Button3 is clicked; unchecking hides them and reloads the full list.
    ''' </summary>
    Public Sub Habilita()

        If CheckBox1.Checked = True Then
            Label2.Visible = True
            data1.Visible = True
            Button3.Visible = True
        Else
            Label2.Visible = False
            data1.Visible = False
            Button3.Visible = False
            CarregaGVtodos()
        End If
    End Sub

    Private Sub cboBanco_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBanco.SelectionChangeCommitted
        ' This event fires only when the user picks a bank, not on programmatic changes such as
        ' the reset in Limpa.
        CarregaAgencia()
    End Sub
End Class
