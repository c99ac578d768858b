' Issues bank payment slips ("boletos") for the customer whose ID is shown on the main MDI
' window's label, and records each slip as a receivable. On load the form binds the client, plan,
' sub-plan and bank lists and the grid of pending slips. Button1 issues one slip from the panel's
' value and date. Button5 issues one slip for each ticked client row, using that client's stored
' value and day plus the month in cbomes. Each slip call is followed by a receivable call through
' the Configuracoes helper, and the pending grid is then reloaded. The plan combo and the code box
' keep each other in step through lookups on change, and the fee boxes are added to the slip
' value.
Imports ObnoLio.Configuracoes
Public Class FrmCalculoFundoPromocao

    ''' <summary>
    ''' Shared helper used only by Load and CarregaGV; the other methods each create their own
    ''' Configuracoes, so lookup results read back from one of them never mix with another's.
    ''' </summary>
    Dim cr As New Configuracoes
    ''' <summary>
    ''' Holds the first cell of gv's current row, set by CarregaIDBOLETO; an empty value disables
    ''' Button2.
    ''' </summary>
    Public CalculoFundoPromocaoidnumero As String
    Public CalculoCondominioIdnumero As String
    ''' <summary>
    ''' Last txtvalor text that already includes the fee. It starts as Nothing, so the first time
    ''' focus leaves with a number, the fee is added.
    ''' </summary>
    Dim valorComTarifa As String

    ''' <summary>
    ''' Order matters: the plan combo must be bound before its handler is called, so the sub-plans
    ''' and the code come from the first plan, and the bank list must exist before its number is
    ''' looked up.
    ''' </summary>
    Private Sub FrmCalculoFundoPromocao_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Every query on this form is scoped to this customer ID taken from the main window's
        ' label.
        Dim idcliente As String = MdiPrincipal.lblIdCliente.Text


        'carrega o combobo principal ja cadastrado

        cboCliente.DataSource = cr.BuscaCliente(idcliente).TbCliente
        ' Value and display are both the name, so cboCliente.Text is the client name that
        ' geraBoleto looks up.
        cboCliente.ValueMember = "Nome"
        cboCliente.DisplayMember = "Nome"

        'carrega o grid cliente
        gvCliente.DataSource = cr.BuscaCliente(idcliente).TbCliente
        ' Columns 1 to 3 are hidden; column 0 stays as the tick box and column 4 as the name, and
        ' Button5 reads both by position.
        gvCliente.Columns(1).Visible = False
        gvCliente.Columns(2).Visible = False
        gvCliente.Columns(3).Visible = False

        'carrega o combobo principal ja cadastrado
        cboplano.DataSource = cr.CarregaPlanoContas(idcliente).TbPlanodeContas
        cboplano.DisplayMember = "PlanodeContas"
        cboplano.ValueMember = "PlanodeContas"

        'carrega o combobox subplano de acordo com o plano
        cboplano_SelectedValueChanged(cboplano, e)

        'carrega grid
        CarregaGV()

        'carrega banco boletos
        CarregaBanco()
        txtbanco_SelectedValueChanged(txtbanco, e)

        ' Fee defaults are text with a comma decimal; the Decimal conversions in somatarifa and
        ' Button5 read it as 3.5 only under a culture whose decimal separator is the comma.
        TextBox1.Text = "3,50"
        txttarifa2.Text = "3,50"

        ' Characters 4 and 5 of day-first date text are the month, so cbomes starts on next month;
        ' in December DateAdd rolls over and gives "01".
        Dim resp As String = DateAdd(DateInterval.Month, 1, Now)
        Dim mes As String = Mid(resp, 4, 2)
        cbomes.Text = mes

    End Sub

    ''' <summary>
    ''' Value and display are both the bank name, so txtbanco.Text is what CarregaNumeroBanco looks
    ''' up.
    ''' </summary>
    Public Sub CarregaBanco()

        Dim ar As New Configuracoes
        Dim IDCLIENTE As String = MdiPrincipal.lblIdCliente.Text

        'carrega o combobo principal ja cadastrado
        txtbanco.DataSource = ar.CarregaBancosLiberadosBoletos(IDCLIENTE).TbBanco
        txtbanco.ValueMember = "Banco"
        txtbanco.DisplayMember = "Banco"

    End Sub

    Public Sub CarregaNumeroBanco()

        Dim cc As New Configuracoes

        Dim nomebanco As String = txtbanco.Text

        ' The lookup fills gNumeroBancoFebraban on the same instance, which is read right after.
        cc.CarregaNumeroBancosBOLETO(nomebanco)
        txtNumeroBanco.Text = cc.gNumeroBancoFebraban

    End Sub
    ''' <summary>
    ''' Refills the sub-plan combo from the text of the chosen plan; cboplano_SelectedValueChanged
    ''' calls it before CarregaCodPlano2.
    ''' </summary>
    Public Sub carregacomboPlano()
        '------------------carregar subconta de acordo com plano de contas -------------------------
        Dim c8 As New Configuracoes
        Dim cbocodigoapagar1 As String = cboplano.Text
        Dim CARGGGG = MdiPrincipal.lblIdCliente.Text


        CboPlanodeContas.DataSource = c8.ConsultaSubPlano(cbocodigoapagar1, CARGGGG).TbSubPlanodeContas
        CboPlanodeContas.DisplayMember = "SubPlano"
        CboPlanodeContas.ValueMember = "SubPlano"
        '----------------------------------------------------------------------------------------------
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Dispose()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Columns are styled by position, so the query must return ID, description and payer as its
    ''' first three columns.
    ''' </summary>
    Public Sub CarregaGV()
        Dim CarregaGVidcliente As String = MdiPrincipal.lblIdCliente.Text
        gv.DataSource = cr.ConsultaBoletosPendentesFundoPromocao(CarregaGVidcliente).TbBoletoFundoPromocao
        gv.Columns(0).Width = 30
        gv.Columns(0).HeaderText = "ID"
        gv.Columns(1).Width = 350
        gv.Columns(1).HeaderText = "Descrição"
        gv.Columns(2).Width = 300
        gv.Columns(2).HeaderText = "Sacado"

        ' The row count is shown as the number of pending slips; Integer is converted to text
        ' implicitly.
        lbltotal.Text = (gv.Rows.Count)

    End Sub

    ''' <summary>
    ''' Single-slip path: looks up the client by the name in cboCliente, builds both slip numbers
    ''' from the returned ID and the clock, and writes the slip with txtvalor and txtdata. The
    ''' lookup fills properties on cb that are read straight after.
    ''' </summary>
    Public Sub geraBoleto()
        Dim clientenome As String = cboCliente.Text
        Dim relat As String = "Boleto Cobrança " & CboPlanodeContas.Text
        Dim nomecliente As String = clientenome
        Dim cnpjcliente As String
        Dim enderecocliente As String
        Dim bairrocliente As String
        Dim cidadecliente As String
        Dim cepcliente As String
        Dim ufcliente As String
        Dim nossonumero As String
        Dim seunumero As String
        Dim valor As String = txtvalor.Text
        Dim vencimento As String = txtdata.Text
        Dim situacao As String = "Pendente"

        'buscar dados do cliente para emissao do boleto
        Dim ok2 As Boolean
        Dim cb As New Configuracoes
        Dim par As String = MdiPrincipal.lblIdCliente.Text
        ok2 = cb.BuscaClienteBoletoFundoPromocao(clientenome, par)
        cnpjcliente = cb.BuscaClienteBoletoLuzCGC
        enderecocliente = cb.BuscaClienteBoletoLuzEndereco
        bairrocliente = cb.BuscaClienteBoletoLuzBairro
        cidadecliente = cb.BuscaClienteBoletoLuzCidade
        cepcliente = cb.BuscaClienteBoletoLuzCep
        ufcliente = cb.BuscaClienteBoletoLuzUF

        ' The client ID from the lookup is the prefix of both slip numbers.
        Dim ID As String = cb.BuscaClienteBoletoID

        'gera nosso numero
        Dim soma1, soma2, soma3, soma4 As String

        Dim minutos As String = Format(Now, "MM")
        Dim ano As String = Format(Now, "yy")
        Dim dia As String = Format(Now, "dd")

        ' txtdata is read as dd/MM/yyyy: characters 1–2 are the day, 4–5 the month, 7–10 the year.
        Dim vencedia As String = Mid(txtdata.Text, 1, 2)
        Dim vence_mes As String = Mid(txtdata.Text, 4, 2)
        Dim vence_ano As String = Mid(txtdata.Text, 7, 4)
        ' The nosso numero is the client ID followed by a two-digit year and month ("MM" is the
        ' month in Format), the day and the time of issue, so each slip issued to an ID gets its
        ' own number.
        soma1 = ID & ano & minutos & dia & Format(Now, "HHmmss")
        Dim segundo As String = Format(Now, "sss")
        soma2 = ID & ano & minutos & vencedia
        ' The seu numero is the ID, the two-digit year, the month and today's day, e.g. ID "7" on
        ' the 9th of March gives "7", the year digits, "03", "09" joined.
        soma3 = ID & ano & minutos & dia

        Dim clienteOK3 As Boolean

        'seta os valores

        Dim relat3 As String = relat
        Dim nomecliente3 As String = clientenome
        Dim cnpjcliente3 As String = cnpjcliente
        Dim enderecocliente3 As String = enderecocliente
        Dim bairrocliente3 As String = bairrocliente
        Dim cidadecliente3 As String = cidadecliente
        Dim cepcliente3 As String = cepcliente
        Dim ufcliente3 As String = ufcliente
        Dim nossonumero3 As String = soma1
        Dim seunumero3 As String = soma3
        Dim valor3 As String = valor
        Dim vencimento3 As String = vencimento
        Dim situacao3 As String = situacao
        ' Implicit Date conversion of the txtdata text; unparseable text throws here before the
        ' slip is written.
        Dim datavecimento5 As Date = vencimento
        Dim IDCONDOMINIO As String = ID

        'grava

        clienteOK3 = cb.CadastroBoletoFundoPromocao(relat3,
                                         nomecliente3,
                                         cnpjcliente3,
                                         clientenome,
                                         enderecocliente3,
                                         bairrocliente3,
                                         cidadecliente3,
                                         cepcliente3,
                                         ufcliente3,
                                         nossonumero3,
                                         seunumero3,
                                         valor3,
                                         situacao3,
                                         datavecimento5,
                                         par)

    End Sub
    ''' <summary>
    ''' Adds the receivable for the single slip: due on txtdata, labelled "Cobr. Banc.- " plus the
    ''' client, paid by slip, under the chosen sub-plan, plan and plan code. Only the "2"-suffixed
    ''' plan, cost centre and value go to the call.
    ''' </summary>
    Public Sub CadastraContasReveber()
        '--------Cadastra contas a Receber------
        Dim situacao As String = "Aberto"
        Dim databanco As Date = txtdata.Text
        Dim namebanco As String = "Cobr. Banc.- " & cboCliente.Text
        Dim formareceber As String = "Boleto"
        Dim planoconta As String = cboplano.Text
        Dim centrodecusto As String = "Boleto"
        ' Decimal conversion of txtvalor throws on empty or non-numeric text, which stops Button1
        ' before anything is written.
        Dim valor1 As Decimal = txtvalor.Text
        Dim planoconta2 As String = (CboPlanodeContas.Text)
        Dim centrodecusto2 As String = "Boleto"
        Dim valor2 As Decimal = txtvalor.Text
        Dim planoconta3 As String = cboplano.Text
        Dim codigoplano As String = txtCodPlano.Text
        Dim IDCLIENTE3 As String = MdiPrincipal.lblIdCliente.Text
        Dim ap As New Configuracoes
        Dim OkLan2 As Boolean

        OkLan2 = ap.PlanoRecebimento(databanco, namebanco, formareceber, planoconta2, centrodecusto2, valor2, situacao, planoconta3, codigoplano, IDCLIENTE3)

        '--------------------------------------
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' Opens the slip screen; Button2 is enabled only while a gv row with an ID is current.
        FrmGeraBoleto3.Show()

    End Sub

    ''' <summary>
    ''' Only the fee box is checked here. The fee was already added to txtvalor when focus left that
    ''' box, so it is not added again.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If TextBox1.Text = "" Then
            MsgBox("Preencha o Valor da tarifa de Cobrança", MsgBoxStyle.Exclamation, "Tarifa")
            Exit Sub
        End If

        ' The receivable is written before the slip, so an exception in geraBoleto leaves a
        ' receivable without its slip.
        CadastraContasReveber()
        geraBoleto()

        CarregaGV()

    End Sub


    Private Sub gv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles gv.CellClick

    End Sub
    ''' <summary>
    ''' Runs on every cell entered in gv and assumes a current row whose first cell is not null.
    ''' </summary>
    Public Sub CarregaIDBOLETO()
        CalculoFundoPromocaoidnumero = gv.CurrentRow.Cells(0).Value.ToString
        txtID.Text = CalculoFundoPromocaoidnumero

        If CalculoFundoPromocaoidnumero = "" Then
            Button2.Enabled = False
        Else
            Button2.Enabled = True
        End If

    End Sub


    ''' <summary>
    ''' When focus leaves this box with a new value, the fee is added once. For example, 100,00
    ''' becomes 103,50, and leaving it again with 103,50 adds nothing. Non-numeric or empty text
    ''' throws in FormatNumber, which leaves the box unchanged and adds no fee.
    ''' </summary>
    Private Sub txtvalor_LostFocus(sender As Object, e As EventArgs) Handles txtvalor.LostFocus
        Try
            txtvalor.Text = FormatNumber(txtvalor.Text, 2)
            txtvalor.BackColor = Color.Blue
            txtvalor.ForeColor = Color.White

            If txtvalor.Text <> valorComTarifa Then somatarifa()
            valorComTarifa = FormatNumber(txtvalor.Text, 2)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtvalor_TextChanged(sender As Object, e As EventArgs) Handles txtvalor.TextChanged

    End Sub

    Private Sub gv_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles gv.CellContentClick

    End Sub


    Private Sub txtCodPlano_LostFocus(sender As Object, e As EventArgs) Handles txtCodPlano.LostFocus

        carregaCodPlano()

    End Sub

    Private Sub txtCodPlano_TextChanged(sender As Object, e As EventArgs) Handles txtCodPlano.TextChanged

    End Sub

    ''' <summary>
    ''' Resolves a typed plan code into plan and sub-plan by setting the combos' text. The sub-plan
    ''' is set after the plan because a plan change can fire cboplano_SelectedValueChanged, which
    ''' refills the sub-plan list.
    ''' </summary>
    Public Sub carregaCodPlano()
        '----------------------
        Dim c1 As New Configuracoes
        Dim cod As String = txtCodPlano.Text
        Dim a As String
        Dim b As String
        Dim OK As Boolean
        Dim IDCLIENTE As String = MdiPrincipal.lblIdCliente.Text
        OK = c1.BuscaCodigoPlanodeContas(cod, IDCLIENTE)
        a = c1.BuscaCodigoPlanodeContasPlano
        b = c1.BuscaCodigoPlanodeContasSubPlano

        cboplano.Text = a
        CboPlanodeContas.Text = b

        '----------------------

    End Sub
    ''' <summary>
    ''' Reverse lookup: plan text plus sub-plan text give the sub-plan code written to txtCodPlano.
    ''' After a plan change, the sub-plan is whatever carregacomboPlano just bound.
    ''' </summary>
    Public Sub CarregaCodPlano2()
        '----------------------
        Dim c1 As New Configuracoes
        Dim c As String
        Dim a As String = cboplano.Text
        Dim b As String = CboPlanodeContas.Text


        Dim OK As Boolean
        Dim IDCLIENTE As String = MdiPrincipal.lblIdCliente.Text
        OK = c1.BuscaCodigoPlanodeContasCODIGO(a, b, IDCLIENTE)
        c = c1.BuscaCodigoPlanodeContasCodigoSubPlano
        txtCodPlano.Text = c


    End Sub
    Private Sub cboplano_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboplano.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Sub-plans are reloaded first so the code lookup uses a sub-plan of the new plan.
    ''' </summary>
    Private Sub cboplano_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboplano.SelectedValueChanged

        carregacomboPlano()
        CarregaCodPlano2()
    End Sub

    Private Sub txtbanco_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtbanco.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Each bank change refreshes the bank number shown next to it.
    ''' </summary>
    Private Sub txtbanco_SelectedValueChanged(sender As Object, e As EventArgs) Handles txtbanco.SelectedValueChanged
        CarregaNumeroBanco()
    End Sub

    ''' <summary>
    ''' Only formats the fee and marks it red. Changing the fee here does not adjust an amount
    ''' already in txtvalor.
    ''' </summary>
    Private Sub TextBox1_LostFocus(sender As Object, e As EventArgs) Handles TextBox1.LostFocus

        Try
            TextBox1.Text = FormatNumber(TextBox1.Text, 2)
            TextBox1.BackColor = Color.Red
            TextBox1.ForeColor = Color.White

            If txtvalor.Text = "" Then

                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Adds the fee to the value as Decimal and writes the sum back, e.g. 100,00 + 3,50 = 103,50.
    ''' Decimal addition keeps two places. Moving focus to Button2 ends editing of the value box.
    ''' </summary>
    Public Sub somatarifa()
        Dim valor1 As Decimal = txtvalor.Text
        Dim valor2 As Decimal = TextBox1.Text

        Dim soma As String

        soma = valor1 + valor2

        'seta

        txtvalor.Text = soma
        Button2.Focus()

    End Sub
    Public Sub somatarifa2()
        Dim valor1 As Decimal = txtvalor.Text
        Dim valor2 As Decimal = txttarifa2.Text

        Dim soma As String

        soma = valor1 + valor2

        txtvalor.Text = soma

    End Sub
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        deleta()

    End Sub
    ''' <summary>
    ''' Asks for confirmation, then deletes the slip whose ID is in the first cell of gv's current
    ''' row; the grid reloads only when the delete reports success.
    ''' </summary>
    Public Sub deleta()

        Dim ret As Boolean

        Dim resp As MsgBoxResult = MsgBox("Deseja Excluir este item ?", MsgBoxStyle.YesNo, "Excluir")

        If resp = MsgBoxResult.Yes Then

            Dim dados As New Configuracoes
            If gv.CurrentRow Is Nothing Then Exit Sub
            Dim ID As String = gv.CurrentRow.Cells(0).Value.ToString

            ret = dados.DeletaBoleto(ID)

            If ret = True Then

                MsgBox("Cadastro Excluido com Sucesso", MsgBoxStyle.Exclamation, "Excluir")
                CarregaGV()

            End If

        End If
    End Sub

    Private Sub gv_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles gv.CellEnter
        CarregaIDBOLETO()

    End Sub

    Private Sub gvCliente_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles gvCliente.CellContentClick

    End Sub

    Private Sub gvCliente_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles gvCliente.CellEnter


    End Sub

    ''' <summary>
    ''' Bulk path: for each ticked client row, looks up the client by the name in cell 4, adds
    ''' txttarifa2 to the client's stored value, builds the due date from the stored day and cbomes,
    ''' then writes the slip and its receivable. The same cb instance is reused, so each lookup
    ''' replaces the previous row's fields.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim clientenome As String
        Dim relat As String
        Dim nomecliente As String
        Dim cnpjcliente As String
        Dim enderecocliente As String
        Dim bairrocliente As String
        Dim cidadecliente As String
        Dim cepcliente As String
        Dim ufcliente As String
        Dim nossonumero As String
        Dim seunumero As String
        Dim valor As Decimal
        Dim vencimento As String
        Dim situacao As String = "Pendente"
        'buscar dados do cliente para emissao do boleto
        Dim ok2 As Boolean
        Dim cb As New Configuracoes
        Dim par As String = MdiPrincipal.lblIdCliente.Text
        '----------------------
        'validação do preenchimento
        If txttarifa2.Text = "" Then
            MsgBox("Preencha o Valor da tarifa de Cobrança", MsgBoxStyle.Exclamation, "Tarifa")
            Exit Sub
        End If

        Dim clienteOK3 As Boolean
        '----------------------
        For Each r As DataGridViewRow In gvCliente.Rows

            ' Only rows whose tick cell in column 0 is True are billed.
            If r.Cells(0).Value = True Then

                clientenome = r.Cells(4).Value

                ok2 = cb.BuscaClienteBoletoFundoPromocao(clientenome, par)

                relat = "Boleto Cobrança " & CboPlanodeContas.Text
                nomecliente = clientenome
                cnpjcliente = cb.BuscaClienteBoletoLuzCGC
                enderecocliente = cb.BuscaClienteBoletoLuzEndereco
                bairrocliente = cb.BuscaClienteBoletoLuzBairro
                cidadecliente = cb.BuscaClienteBoletoLuzCidade
                cepcliente = cb.BuscaClienteBoletoLuzCep
                ufcliente = cb.BuscaClienteBoletoLuzUF

                ' The client ID returned by the lookup; it prefixes both slip numbers.
                seunumero = cb.BuscaClienteBoletoID
                valor = cb.BuscaClienteBoletoValor
                Dim tarifa2 As Decimal = txttarifa2.Text
                valor = valor + tarifa2
                ' FormatNumber returns text that is converted back to Decimal, rounding to two
                ' places, e.g. stored 120 plus fee 3,50 gives 123,50.
                valor = FormatNumber(valor, 2)
                ' The lookup returns only the day part; the month and year are appended below.
                vencimento = cb.BuscaClienteBoletoVencimento

                'gera nosso numero
                Dim soma1, soma2, soma3, soma4 As String

                Dim minutos As String = Format(Now, "MM")
                Dim ano As String = Format(Now, "yy")
                Dim dia As String = Format(Now, "dd")

                Dim vencedia As String = Mid(txtdata.Text, 1, 2)
                Dim vence_mes As String = Mid(txtdata.Text, 4, 2)
                Dim vence_ano As String = Mid(txtdata.Text, 7, 4)
                ' The day digits come from txtdata on the single-slip panel, not from the client's
                ' due day used for the bulk date; the time of issue makes each run's number its own.
                soma1 = seunumero & ano & minutos & vencedia & Format(Now, "HHmmss")
                Dim segundo As String = Format(Now, "sss")
                soma2 = seunumero & ano & minutos & vencedia
                ' Unlike the single path, the seu numero here ends with the day from txtdata
                ' rather than today's day, so it equals soma2.
                soma3 = seunumero & ano & minutos & vencedia

                'seta os valores

                Dim nossonumero3 As String = soma1
                Dim mes_vencimento As String = cbomes.Text

                ' The bulk due date is built as the client's stored day, then the month chosen in
                ' cbomes, then the two-digit year: the current one, or the next for a month before
                ' the current one (January chosen in December). For example, day "10" with month
                ' "05" gives "10/05/" followed by the year digits. This string is parsed as a Date
                ' below.
                If CInt(mes_vencimento) < Now.Month Then ano = Format(Now.AddYears(1), "yy")
                vencimento = vencimento + "/" + mes_vencimento + "/" + ano

                Dim relat3 As String = relat
                Dim nomecliente3 As String = clientenome
                Dim cnpjcliente3 As String = cnpjcliente
                Dim enderecocliente3 As String = enderecocliente
                Dim bairrocliente3 As String = bairrocliente
                Dim cidadecliente3 As String = cidadecliente
                Dim cepcliente3 As String = cepcliente
                Dim ufcliente3 As String = ufcliente
                Dim seunumero3 As String = soma3
                Dim valor3 As String = valor
                Dim vencimento3 As String = vencimento
                Dim situacao3 As String = situacao
                Dim datavecimento5 As Date = vencimento
                Dim IDCONDOMINIO As String = seunumero

                'grava

                clienteOK3 = cb.CadastroBoletoFundoPromocao(relat3,
                                                 nomecliente3,
                                                 cnpjcliente3,
                                                nomecliente3,
                                                 enderecocliente3,
                                                 bairrocliente3,
                                                 cidadecliente3,
                                                 cepcliente3,
                                                 ufcliente3,
                                                 nossonumero3,
                                                 seunumero3,
                                                 valor3,
                                                 situacao3,
                                                 datavecimento5,
                                                 par)


                '--------Cadastra contas a Receber------
                Dim situacao1 As String = "Aberto"
                ' The receivable is due on the same built date as the slip.
                Dim databanco As Date = vencimento
                Dim namebanco As String = "Cobr. Banc.- " & clientenome
                Dim formareceber As String = "Boleto"
                Dim planoconta As String = cboplano.Text
                Dim centrodecusto As String = "Boleto"
                ' valor already holds the stored value plus the fee, so the receivable and the
                ' slip carry the same amount.
                Dim valor1 As Decimal = valor
                Dim planoconta2 As String = (CboPlanodeContas.Text)
                Dim centrodecusto2 As String = "Boleto"
                Dim valor2 As Decimal = valor
                Dim planoconta3 As String = cboplano.Text
                Dim codigoplano As String = txtCodPlano.Text
                Dim IDCLIENTE3 As String = MdiPrincipal.lblIdCliente.Text
                Dim OkLan2 As Boolean

                OkLan2 = cb.PlanoRecebimento(databanco, namebanco, formareceber, planoconta2, centrodecusto2, valor2, situacao1, planoconta3, codigoplano, IDCLIENTE3)


                '--------------------------------------

            End If

        Next
        ' The grid reloads once, after all ticked rows.
        CarregaGV()

    End Sub

    Public Sub GeraboletoMassa()

    End Sub

    ''' <summary>
    ''' Ticks every client row for Button5.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

        For Each R As DataGridViewRow In gvCliente.Rows
            R.Cells(0).Value = True
        Next

    End Sub

    ''' <summary>
    ''' Clears every tick.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click

        For Each R As DataGridViewRow In gvCliente.Rows
            R.Cells(0).Value = False
        Next

    End Sub

    Private Sub CKBOX_CheckedChanged(sender As Object, e As EventArgs)

    End Sub


    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged

    End Sub

    ''' <summary>
    ''' The two boxes switch between Panel2 and Panel5. Click is used rather than CheckedChanged, so
    ''' unticking the other box in code does not run that box's handler.
    ''' </summary>
    Private Sub CheckBox1_Click(sender As Object, e As EventArgs) Handles CheckBox1.Click
        If CheckBox1.Checked Then
            Panel5.Enabled = False
            Panel2.Enabled = True
            CheckBox2.Checked = False

        Else
            Panel5.Enabled = True
            Panel2.Enabled = False

        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged

    End Sub

    ''' <summary>
    ''' Mirror of CheckBox1_Click: ticking enables Panel5, disables Panel2 and unticks CheckBox1.
    ''' </summary>
    Private Sub CheckBox2_Click(sender As Object, e As EventArgs) Handles CheckBox2.Click
        If CheckBox2.Checked = True Then
            Panel5.Enabled = True
            Panel2.Enabled = False
            CheckBox1.Checked = False

        Else
            Panel5.Enabled = False
            Panel2.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Only formats the bulk fee; Button5 adds it to each client's value.
    ''' </summary>
    Private Sub txttarifa2_LostFocus(sender As Object, e As EventArgs) Handles txttarifa2.LostFocus
        Try
            txttarifa2.Text = FormatNumber(txttarifa2.Text, 2)
            txttarifa2.BackColor = Color.Red
            txttarifa2.ForeColor = Color.White

        Catch ex As Exception

        End Try
    End Sub

    Private Sub txttarifa2_TextChanged(sender As Object, e As EventArgs) Handles txttarifa2.TextChanged

    End Sub
End Class
