' Lists the payable accounts of the client whose id is read from MdiPrincipal.lblIdCliente, and
' settles the rows the user ticks in grid column 0. Load binds the bank and payment combos and
' then shows every open account; CheckBox1 switches to a date-filtered list. Button4 walks the
' ticked rows and makes each one the grid's current row. CarregaLancamento then copies its launch
' number and value into text boxes, and CarregaPagamento posts the payment from those boxes. On
' success the extract, balance-sheet and bank-extract records are written from the same current
' row. The flag emLote, idnumero and the form's text boxes carry state between these calls.
Imports System.Data.DataTableExtensions
Imports System.Data.OleDb


Public Class FrmBaixarConta
    ''' <summary>
    ''' Shared query object for most methods; CadastraBalancete, CadastraExtrato and CarregaExtrato
    ''' create their own Configuracoes instead.
    ''' </summary>
    Dim cr As New Configuracoes
    Public idnumero As String
    ''' <summary>
    ''' True only while Button4_Click is looping over the ticked rows, so that a failed payment does
    ''' not rebind the grid while the loop is still enumerating Gv.Rows.
    ''' </summary>
    Private emLote As Boolean
    ''' <summary>
    ''' extenso and data are set by cadastraCheque and Descricao by CadastraExtrato; they are public
    ''' so other code can read the last values.
    ''' </summary>
    Public Descricao, extenso, dia, mes, ano, data As String
    ''' <summary>
    ''' Order matters: CarregaBanco fills the bank combo and its agency and account, and
    ''' CarregaBotaoPagamento disables Button4 because txtCod starts empty.
    ''' </summary>
    Private Sub FrmBaixarConta_Load(ByVal sender As System.Object,
    ByVal e As System.EventArgs) Handles MyBase.Load
        Dim idcliente As String = MdiPrincipal.lblIdCliente.Text
        CarregaBanco()
        CarregaBotaoPagamento()

        cboPagamento.DataSource = cr.CarregaPagamentos(idcliente).TbPagamento
        cboPagamento.DisplayMember = "Nome"
        cboPagamento.ValueMember = "Nome"
        ' Invoking the handler directly runs soma when the first bound payment type is "Cheque".
        cboPagamento_SelectedValueChanged(cboPagamento, e)

        CarregaGVTodos()

    End Sub
    Public Sub CarregaGV()
        Try
            Dim idcliente As String = MdiPrincipal.lblIdCliente.Text
            ' A date that cannot be parsed, or a failed query, is reported by the Catch, and the
            ' grid keeps its previous rows.
            Dim d1 As Date = data1.Text


            ' The widths and headers below assume TbContasPagar has at least nine columns in this
            ' order. The rest of the form reads them by index: 0 holds the tick, 1 the due date, 2
            ' the description, 5 the value and 8 IdNumero.
            With Gv
                .DataSource = cr.BuscaContasaPagarDATA(d1, idcliente).TbContasPagar

                .Columns(0).Width = 30
                .Columns(0).HeaderText = ""
                .Columns(1).Width = 210
                .Columns(1).HeaderText = "Vencimento"
                .Columns(2).Width = 220
                .Columns(2).HeaderText = "Descrição"
                .Columns(3).Width = 220
                .Columns(3).HeaderText = "Plano de Contas"
                .Columns(4).Width = 100
                .Columns(4).HeaderText = "Ct Cont."
                .Columns(5).Width = 120
                .Columns(5).HeaderText = "Valor"
                .Columns(6).Width = 80
                .Columns(6).HeaderText = "Lancamento"
                .Columns(7).Width = 80
                .Columns(7).HeaderText = "Status"
                .Columns(8).Width = 80
                .Columns(8).HeaderText = "IdNumero"

            End With

        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "Baixar Conta")
        End Try
    End Sub
    Public Sub CarregaGVTodos()
        Dim idcliente As String = MdiPrincipal.lblIdCliente.Text
        ' Passes today's date as a short-date string; unlike CarregaGV there is no Try, so a
        ' failing query throws into the caller (Load, Habilita, Button4_Click or
        ' CarregaPagamento).
        Dim d1 As String = FormatDateTime(Now, DateFormat.ShortDate)


        With Gv
            .DataSource = cr.BuscaContasaPagarTODOS(d1, idcliente).TbContasPagar

            .Columns(0).Width = 30
            .Columns(0).HeaderText = ""
            .Columns(1).Width = 210
            .Columns(1).HeaderText = "Vencimento"
            .Columns(2).Width = 220
            .Columns(2).HeaderText = "Descrição"
            .Columns(3).Width = 220
            .Columns(3).HeaderText = "Plano de Contas"
            .Columns(4).Width = 100
            .Columns(4).HeaderText = "Ct Cont."
            .Columns(5).Width = 120
            .Columns(5).HeaderText = "Valor"
            .Columns(6).Width = 80
            .Columns(6).HeaderText = "Lancamento"
            .Columns(7).Width = 80
            .Columns(7).HeaderText = "Status"
            .Columns(8).Width = 80
            .Columns(8).HeaderText = "IdNumero"

        End With
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        CarregaGV()
    End Sub
    Public Sub CarregaBanco()
        Dim idcliente As String = MdiPrincipal.lblIdCliente.Text
        ' ValueMember is IdNumero, so cboBanco.SelectedValue in CarregaAgencia is the bank record
        ' id, while cboBanco.Text holds the bank name used in the postings.
        cboBanco.DataSource = cr.CarregaBancos(idcliente).TbBanco
        cboBanco.DisplayMember = "Banco"
        cboBanco.ValueMember = "IdNumero"
        ' Refreshes agency and account for the bank the binding just selected.
        CarregaAgencia()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dispose()
        Close()
    End Sub
    Sub CarregaAgencia()
        Dim idcliente As String = MdiPrincipal.lblIdCliente.Text
        Dim Registro As String = cboBanco.SelectedValue


        ' BuscaAgenciaeConta must run first: the AGENCIA and CONTA members of cr read below are
        ' filled by that call.
        Dim AgeConta As String = cr.BuscaAgenciaeConta(Registro)
        Dim Agencia As String = cr.BuscaAgenciaeContaAGENCIA
        Dim Conta As String = cr.BuscaAgenciaeContaCONTA
        NumeroBancoTextBox1.Text = Conta
        AgenciaTextBox1.Text = Agencia

    End Sub


    ''' <summary>
    ''' Clicking any cell selects its row for a single payment: IdNumero from column 8 goes to
    ''' txtCod, which enables Button4, then the launch number and value are filled in. A cell
    ''' holding Nothing makes ToString throw.
    ''' </summary>
    Private Sub Gv_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Gv.CellClick


        idnumero = Gv.CurrentRow.Cells(8).Value.ToString
        txtCod.Text = idnumero
        CarregaBotaoPagamento()
        CarregaLancamento()
    End Sub
    Sub Multimabaixa()
        Dim outro As String

        For Each row As DataGridViewRow In Gv.Rows

            outro = row.Cells(0).Value

            If outro = "" Then
                outro = False
            End If

            If CBool(outro) = True Then

            End If

        Next
    End Sub
    ''' <summary>
    ''' Builds the launch number as the account code followed by the due date with its slashes
    ''' removed. With code "57" and a dd/MM/yyyy culture it gives "57" plus the eight date digits.
    ''' The Date is turned back into text by the current culture, so the result depends on it.
    ''' </summary>
    Sub CarregaLancamento()
        Dim d1 As Date = Gv.CurrentRow.Cells(1).Value.ToString
        Dim cod As String = txtCod.Text
        Dim lanc As String

        lanc = cod & d1
        lanc = Replace(lanc, "/", "")

        txtNumeroLancamento.Text = lanc
        Dim valor As String

        ' The row's value in column 5 becomes the amount that CarregaPagamento and the postings
        ' use.
        valor = Gv.CurrentRow.Cells(5).Value.ToString
        txtvalorPago.Text = valor
    End Sub
    ''' <summary>
    ''' Button4 is enabled only while txtCod holds an account code.
    ''' </summary>
    Public Sub CarregaBotaoPagamento()

        If txtCod.Text = "" Then
            Button4.Enabled = False
        Else
            Button4.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Splits the amount into whole reais and cents, the cents being the fraction times 100 rounded
    ''' to even. Example: 1.50 gives number 1 and cents 50, so "Um Real e Cinquenta centavos"; 23.05
    ''' gives "Vinte e Três Reais e Cinco centavos". Any exception yields "".
    ''' </summary>
    Public Function NumeroToExtenso(ByVal number As Decimal) As String
        Dim cents As Integer
        Try
            If (number = 0) Then
                NumeroToExtenso = "Zero Reais"
                Exit Function
            End If
            cents = Convert.ToInt32(Math.Round(((number - Int(number)) * 100),
                MidpointRounding.ToEven))
            ' Int floors the value, so the part below one real is dropped after the cents were
            ' taken from it.
            number = Int(number)
            If (cents > 0) Then
                If (number = 1) Then
                    NumeroToExtenso = "Um Real e " & getDecimal(cents) & "centavos"
                ElseIf (number = 0) Then
                    NumeroToExtenso = getDecimal(cents) & "centavos"
                Else
                    NumeroToExtenso = getInteger(number) & "Reais e " & getDecimal(cents) & "centavos"
                End If
            Else
                If (number = 1) Then
                    NumeroToExtenso = "Um Real"
                Else
                    NumeroToExtenso = getInteger(number) & "Reais"
                End If
            End If
        Catch ex As Exception
            NumeroToExtenso = ""
        End Try
    End Function


    ''' <summary>
    ''' Words for 0 to 99, each ending with a space so the caller can append "centavos" directly.
    ''' 100 to 255 fall to Case Else and give "", and a value above 255 cannot reach the Byte
    ''' parameter.
    ''' </summary>
    Public Function getDecimal(ByVal number As Byte) As String
        Dim aTens As String()
        Try
            Select Case number
                Case 0
                    Return ""
                Case 1 To 19
                    aTens = New String() {
                        "Um", "Dois", "Três", "Quatro", "Cinco", "Seis",
                        "Sete", "Oito", "Nove", "Dez", "Onze", "Doze", "Treze",
                        "Quatorze",
                        "Quinze", "Dezasseis", "Dezessete", "Dezoito", "Dezenove"}
                    Return aTens(number - 1) & " "
                Case 20 To 99
                    aTens = New String() {
                        "Vinte", "Trinta", "Quarenta", "Cinquenta", "Sessenta", "Setenta",
                        "Oitenta", "Noventa"}
                    If (number Mod 10 = 0) Then
                        ' The tens word is found at index number \ 10 - 2, so 20 maps to "Vinte"
                        ' (index 0) and 90 to "Noventa" (index 7).
                        Return aTens(number \ 10 - 2) & " "
                    Else
                        Return aTens(number \ 10 - 2) & " e " & getDecimal(CByte(number Mod 10)) & " "
                    End If
                Case Else
                    Return ""
            End Select
        Catch ex As Exception
            getDecimal = ""
        End Try
    End Function

    ''' <summary>
    ''' Recursive: each block emits its word and recurses on the quotient and remainder, and every
    ''' word ends with a space. When the remainder after a thousand, million or billion is 100 or
    ''' less it is joined with " e ", otherwise with ", ". Negative input gets a "-" prefix.
    ''' </summary>
    Public Function getInteger(ByVal number As Decimal) As String
        Dim aTens As String()
        Try
            number = Int(number)
            Select Case number
                Case Is < 0
                    Return "-" & getInteger(-number)
                Case 0
                    Return ""
                Case 1 To 19
                    aTens = New String() {
                        "Um", "Dois", "Três", "Quatro", "Cinco", "Seis", "Sete",
                        "Oito", "Nove", "Dez", "Onze", "Doze", "Treze", "Quatorze",
                        "Quinze", "Dezasseis", "Dezessete", "Dezoito", "Dezenove"}
                    ' Index number - 1, so 1 gives "Um" and 19 gives "Dezenove".
                    Return aTens(number - 1) & " "
                Case 20 To 99
                    aTens = New String() {
                        "Vinte", "Trinta", "Quarenta", "Cinquenta", "Sessenta",
                        "Setenta", "Oitenta", "Noventa"}
                    If (number Mod 10 = 0) Then
                        Return aTens(number \ 10 - 2) & " "
                    Else
                        Return aTens(number \ 10 - 2) & " e " & getInteger(number Mod 10)
                    End If
                ' Exactly 100 is "Cem", while 101 to 199 use "Cento" plus the remainder.
                Case 100
                    Return "Cem "
                Case 101 To 999
                    aTens = New String() {
                        "Cento", "Duzentos", "Trezentos", "Quatrocentos", "Quinhentos",
                        "Seiscentos", "Setecentos", "Oitocentos", "Novecentos"}
                    If (number Mod 100 = 0) Then
                        Return aTens(number \ 100 - 1) & " "
                    Else
                        ' Example 345: index 3 - 1 gives "Trezentos", joined by " e " to
                        ' getInteger(45), "Quarenta e Cinco ", giving "Trezentos e Quarenta e
                        ' Cinco ".
                        Return aTens(number \ 100 - 1) & " e " & getInteger(number Mod 100)
                    End If
                Case 1000 To 1999
                    ' When neither case matches (remainder above 100), control falls out of this
                    ' Select to the ", " form below.
                    Select Case (number Mod 1000)
                        Case 0
                            Return "Mil "
                        Case Is <= 100
                            Return "Mil e " & getInteger(number Mod 1000)
                    End Select
                    Return "Mil, " & getInteger(number Mod 1000)
                Case 2000 To 999999
                    Select Case (number Mod 1000)
                        Case 0
                            Return getInteger(number \ 1000) & "Mil"
                        Case Is <= 100
                            Return getInteger(number \ 1000) & "Mil e " & getInteger(number Mod 1000)
                    End Select
                    ' Example 2500: remainder 500 is above 100, so getInteger(2) "Dois ", then
                    ' "Mil, ", then getInteger(500) "Quinhentos " give "Dois Mil, Quinhentos ".
                    Return getInteger(number \ 1000) & "Mil, " & getInteger(number Mod 1000)
                Case 1000000 To 1999999
                    Select Case (number Mod 1000000)
                        Case 0
                            Return "Um Milhão"
                        Case Is <= 100
                            Return getInteger(number \ 1000000) & "Milhão e " & getInteger(number Mod 1000000)
                    End Select
                    Return getInteger(number \ 1000000) & "Milhão, " & getInteger(number Mod 1000000)
                Case 2000000 To 999999999
                    Select Case (number Mod 1000000)
                        Case 0
                            Return getInteger(number \ 1000000) & " Milhões"
                        Case Is <= 100
                            Return getInteger(number \ 1000000) & "Milhões e " & getInteger(number Mod 1000000)
                    End Select
                    Return getInteger(number \ 1000000) & "Milhões, " & getInteger(number Mod 1000000)
                Case 1000000000 To 1999999999
                    Select Case (number Mod 1000000000)
                        Case 0
                            Return "Um Bilhão"
                        Case Is <= 100
                            Return getInteger(number \ 1000000000) & "Bilhão e " & getInteger(number Mod 1000000000)
                    End Select
                    Return getInteger(number \ 1000000000) & "Bilhão, " & getInteger(number Mod 1000000000)
                ' Everything from 2,000,000,000 up lands here and is split by billions.
                Case Else
                    Select Case (number Mod 1000000000)
                        Case 0
                            Return getInteger(number \ 1000000000) & " Bilhões"
                        Case Is <= 100
                            Return getInteger(number \ 1000000000) & "Bilhões e " & getInteger(number Mod 1000000000)
                    End Select
                    Return getInteger(number \ 1000000000) & "Bilhões, " & getInteger(number Mod 1000000000)
            End Select
        Catch ex As Exception
            getInteger = ""
        End Try
    End Function
    ''' <summary>
    ''' Records a single cheque for the whole batch: amount from txttotalContas, fixed account
    ''' "000", today's date and a fixed description. The text total is converted implicitly to
    ''' Decimal for the amount in words.
    ''' </summary>
    Sub cadastraCheque()
        Dim idcliente As String = MdiPrincipal.lblIdCliente.Text
        Dim Cheque As String = TXTNumeroCheque.Text
        Dim Conta As String = "000"
        Dim valor As String = txttotalContas.Text
        extenso = NumeroToExtenso(valor)
        data = FormatDateTime(Now, DateFormat.ShortDate)
        Dim descri As String = "Pag. Lote de Contas"
        Dim cadas As Boolean = cr.CadastroCheques(Cheque, Conta, valor, descri, data, idcliente)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim totaldinheiro, outrovalor As Decimal
        Dim outro As String
        Dim contas As Integer = 0

        ' An empty total becomes "0,00", the comma-decimal form used throughout the form.
        If txttotalContas.Text = "" Then
            txttotalContas.Text = "0,00"
        End If
        ' For cheque payments nothing is posted until a cheque number is given.
        If TXTNumeroCheque.Text = "" Then
            If cboPagamento.Text = "Cheque" Then
                MsgBox("Preencha o numero do cheque")
                Exit Sub
            End If
        End If
        emLote = True

        For Each row As DataGridViewRow In Gv.Rows

            ' An unticked cell yields Nothing, which VB compares equal to "", so it becomes the
            ' text "False" and CBool reads it as false.
            outro = row.Cells(0).Value

            If outro = "" Then
                outro = False
            End If

            If CBool(outro) = True Then

                idnumero = row.Cells(8).Value
                txtCod.Text = idnumero
                ' Moving CurrentCell makes Gv.CurrentRow this row, which CarregaLancamento and the
                ' three posting methods read; without it they would post the previously selected
                ' row.
                Gv.CurrentCell = row.Cells(1)
                CarregaBotaoPagamento()
                CarregaLancamento()
                CarregaPagamento()
            End If

        Next
        emLote = False

        ' The cheque is registered once, after the loop, for the summed batch total rather than
        ' per account.
        If cboPagamento.Text = "Cheque" Then
            'Carrega Dados no Input Cheque e Assinatura
            cadastraCheque()
        End If

        ' Reloads in the same mode the user is viewing, then clears the inputs and refreshes the
        ' main form's balances.
        If CheckBox1.Checked = True Then
            CarregaGV()
        Else
            CarregaGVTodos()
        End If

        Limpa()
        MdiPrincipal.buscaSaldoPagar()
        MdiPrincipal.BuscaSaldoGeral()

    End Sub
    ''' <summary>
    ''' Writes the bank-extract entry with status "Pago", using the picker date, the bank name, the
    ''' launch number and the row's due date as competence date. The local cr hides the form's
    ''' field.
    ''' </summary>
    Sub CarregaExtrato()

        Dim cr As New Configuracoes
        Dim data As String = DateTimePicker1.Text
        Dim banco As String = cboBanco.Text
        Dim Lanc As String = txtNumeroLancamento.Text
        Dim valor As Decimal = txtvalorPago.Text
        Dim status As String = "Pago"
        Dim datacompetencia As String = Gv.CurrentRow.Cells(1).Value.ToString
        Dim inclui As Boolean
        Dim idcliente As String = MdiPrincipal.lblIdCliente.Text

        inclui = cr.CadastraExtratoBanco(data, banco, Lanc, valor, status, datacompetencia, idcliente)

    End Sub


    Sub CarregaPagamento()

        Dim ResultInsert As Boolean
        ' txtCod, txtvalorPago and the picker text are converted implicitly; a text that does not
        ' convert throws out of this method, since there is no Try.
        Dim cod As Integer = txtCod.Text
        Dim numerobanco As String = NumeroBancoTextBox1.Text
        Dim bancoselect As String = cboBanco.Text
        Dim AgenciaBank As String = AgenciaTextBox1.Text
        Dim lancamento As String = txtNumeroLancamento.Text
        Dim valor As Decimal = txtvalorPago.Text
        Dim status As String = "Pago"
        Dim formapagamento As String = cboPagamento.Text
        Dim datapagamento As Date = DateTimePicker1.Text
        Dim cheque As String

        ' With no cheque number the payment is sent with "9999999".
        If TXTNumeroCheque.Text = "" Then
            cheque = "9999999"
        Else
            cheque = TXTNumeroCheque.Text
        End If

        Dim idcliente As String = MdiPrincipal.lblIdCliente.Text

        ResultInsert = cr.BaixaContaPagar(cod, numerobanco, bancoselect, AgenciaBank, lancamento, valor, status, formapagamento, datapagamento, idcliente, cheque)

        If ResultInsert = True Then

            MsgBox("Conta Baixa com sucesso!", vbExclamation, "Baixar Conta")

            ' Runs only after BaixaContaPagar succeeds. These calls read Gv.CurrentRow, so they
            ' must come before any grid reload.
            CadastraExtrato()
            CadastraBalancete()
            CarregaExtrato()

        Else
            MsgBox("Operação não Realizada", vbExclamation, "Baixar Conta")
            If emLote Then
                ' The batch loop reloads the grid once it ends.
            ElseIf CheckBox1.Checked = True Then
                CarregaGV()
            Else
                CarregaGVTodos()
            End If

        End If
    End Sub
    ''' <summary>
    ''' The new balance is the bank's initial balance minus the amount paid, posted as "DEB".
    ''' Example: initial 1000,00 and payment 150,00 give 850,00.
    ''' </summary>
    Sub CadastraBalancete()

        Dim data_ As Date = DateTimePicker1.Text
        Dim Hist As String = Gv.CurrentRow.Cells(2).Value.ToString
        Dim valor_entrada As Decimal = txtvalorPago.Text
        Dim valor_saida As Decimal = "0,00"
        Dim sinal As String = "DEB"

        Dim banco As String = cboBanco.Text
        Dim idcliente As Integer = MdiPrincipal.lblIdCliente.Text

        Dim resul As Boolean

        Dim z As New Configuracoes

        'Regra para verificar qual Saldo Inicial para Banco
        Dim saldoBancoinicial As Decimal
        ' CarregaSaldoInicial fills z.gSaldoInicial, so it must run before that member is read.
        z.CarregaSaldoInicial(idcliente, banco)
        saldoBancoinicial = z.gSaldoInicial

        Dim subtrai1 As Decimal
        subtrai1 = saldoBancoinicial - valor_entrada
        resul = z.CadastraBalancete(data_, Hist, valor_entrada, valor_saida, subtrai1, idcliente, sinal, banco)

    End Sub


    ''' <summary>
    ''' Posts the payment to the current account as an entry with "0,00" outflow, using the row's
    ''' description from column 2, which is also kept in Descricao.
    ''' </summary>
    Sub CadastraExtrato()

        Dim cm As New Configuracoes
        Dim inclui As Boolean
        Dim Dia As String = DateTimePicker1.Text
        Dim saida As String = "0,00"
        Dim entrada As String = txtvalorPago.Text
        Descricao = Gv.CurrentRow.Cells(2).Value.ToString
        Dim idcliente As String = MdiPrincipal.lblIdCliente.Text

        inclui = cm.CadastraContaCorrente(Dia, saida, entrada, Descricao, idcliente)


    End Sub

    ''' <summary>
    ''' Resets the per-account inputs after a batch. SelectedIndex -1 leaves no bank chosen, and
    ''' this change does not raise SelectionChangeCommitted.
    ''' </summary>
    Sub Limpa()

        txtCod.Text = ""
        NumeroBancoTextBox1.Text = ""
        AgenciaTextBox1.Text = ""
        txtNumeroLancamento.Text = ""
        txtvalorPago.Text = ""
        TXTNumeroCheque.Text = ""
        cboBanco.Text = ""
        cboBanco.SelectedIndex = -1
    End Sub
    ''' <summary>
    ''' Reformats to two decimals when focus leaves; text that cannot be formatted is left
    ''' unchanged.
    ''' </summary>
    Private Sub txtvalorPago_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtvalorPago.LostFocus
        Try
            txtvalorPago.Text = FormatNumber(txtvalorPago.Text, 2)
        Catch ex As Exception

        End Try

    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Habilita()
    End Sub
    ''' <summary>
    ''' Ticking shows the date filter without reloading, so the list changes only when Button3 runs
    ''' CarregaGV. Unticking hides the filter and reloads the full list at once.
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
            CarregaGVTodos()
        End If
    End Sub
    ''' <summary>
    ''' SelectionChangeCommitted is raised only by a user choice, so agency and account refresh when
    ''' the user picks a bank, not when code changes the combo.
    ''' </summary>
    Private Sub cboBanco_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBanco.SelectionChangeCommitted
        CarregaAgencia()
    End Sub
    Private Sub cboBanco_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBanco.SelectedIndexChanged
    End Sub
    Private Sub Gv_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Gv.CellContentClick

    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        soma()
    End Sub
    ''' <summary>
    ''' For cheque payments, totals column 5 of the ticked rows into txttotalContas and shows the
    ''' cheque-number field in place of the single-value box. The total restarts at zero on each
    ''' call, so ticks of 100,00 and 50,50 give 150,50.
    ''' </summary>
    Sub soma()
        'SE FOR O CASO DE PAGAMENTO POR CHEQUE
        If cboPagamento.Text = "Cheque" Then
            'SOMA O BLOCO DE CONTAS PARA PAGAMENTO UNICO
            Dim outro As String
            Dim total, outrovalor As Decimal
            Dim contas As Integer = 0

            If txttotalContas.Text = "" Then
                txttotalContas.Text = "0,00"
            End If

            For Each row As DataGridViewRow In Gv.Rows

                outro = row.Cells(0).Value

                If outro = "" Then
                    outro = False
                End If

                If CBool(outro) = True Then
                    idnumero = Gv.CurrentRow.Cells(8).Value.ToString
                    txtCod.Text = idnumero
                    CarregaBotaoPagamento()
                    CarregaLancamento()

                    outrovalor = row.Cells(5).Value
                    total = total + outrovalor
                    txttotalContas.Text = total

                    contas = contas + 1
                    If contas > 0 Then
                        Label1.Visible = False
                        txtvalorPago.Visible = False
                        TXTNumeroCheque.Visible = True
                        Label8.Visible = True
                    Else
                        Label1.Visible = True
                        txtvalorPago.Visible = True
                        TXTNumeroCheque.Visible = False
                        Label8.Visible = False
                    End If
                End If
            Next
        End If
    End Sub

    Private Sub cboPagamento_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPagamento.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' Only a change to "Cheque" recalculates the batch total.
    ''' </summary>
    Private Sub cboPagamento_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPagamento.SelectedValueChanged
        If cboPagamento.Text = "Cheque" Then
            soma()
        End If
    End Sub
End Class
