''' <summary>
''' Form that registers accounts payable entries through Configuracoes, taking the client id and
''' company name from labels on MdiPrincipal. On load it fills the plan and payment-type combos.
''' Choosing a plan reloads the sub-plan combo and looks up the matching code into txtCodPlano.
''' Typing a code and leaving the field fills both combos back from it. Saving stores one open
''' entry, optionally repeats it as monthly installments, then refreshes MdiPrincipal's payable and
''' overall balances.
''' </summary>
Public Class FrmContasaPagar

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click

        Me.Dispose()
        Me.Hide()

    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click

        Dim conf As New Configuracoes
        Dim CadastroRealizado As Boolean
        Dim status As String = "Aberto"
        Dim codcliente As String = MdiPrincipal.lblIdCliente.Text
        Dim PlanodeContas2 As String = CboPlanodeContas.Text
        Dim empresa As String = MdiPrincipal.lblNomeEmpresa.Text
        ' The implicit conversion throws if txtdata does not hold a parseable date, so nothing is
        ' saved in that case.
        Dim data As Date = txtdata.Text
        Dim descricao As String = txtDescricao.Text
        Dim plano As String = cboplano.Text
        Dim valor As String = txtvalor.Text
        Dim codigo As String = txtCodPlano.Text
        Dim tipopagamento As String = cboPagamento.Text
        ' The registration date is today's date formatted and converted back to Date, so it
        ' carries no time of day.
        Dim data2 As Date = Format(Now, "dd/MM/yyyy")
        CadastroRealizado = conf.CadastroContasaPagar(empresa, data, descricao, plano, valor, data2, status, PlanodeContas2, codigo, tipopagamento, codcliente)

        If CadastroRealizado = True Then
            MsgBox("Cadastro Realizado com Sucesso!", MsgBoxStyle.Exclamation, "Cadastro")
            ' Installments are offered only after the first entry is saved, and they reuse the
            ' field values still on the form.
            CadastroEmMassa()
            MdiPrincipal.painelFinanceiro()

            ' Answering Yes leaves the form open with its fields still filled, ready for another
            ' entry.
            If MsgBox("**** Deseja Continuar Cadastrando? ****", MsgBoxStyle.YesNo, "Cadastro") = MsgBoxResult.Yes Then
            Else
                Me.Dispose()
                Me.Hide()
            End If
        Else
            MsgBox("Cadastro Recusado!", MsgBoxStyle.Exclamation, "Cadastro")
        End If
        ' The balances are refreshed whether or not the save succeeded.
        MdiPrincipal.buscaSaldoPagar()
        MdiPrincipal.BuscaSaldoGeral()
    End Sub

    Public Sub CadastroEmMassa()
        If MsgBox("Deseja Cadastrar mais Contas desta descrição?", MsgBoxStyle.YesNo, "Cadastro em Massa") = MsgBoxResult.Yes Then
            Dim qtde As String = InputBox("Quantos Parlelas, Deseja Cadastrar com essa mesma descrição? (Obs: Não esqueça que já foi cadastrada a primeira conta)", "Quantidade")
            Dim total As Integer
            ' Empty or non-numeric input leaves without saving anything. A zero or negative count
            ' runs no iterations and still shows the success message.
            If Not Integer.TryParse(qtde, total) Then Exit Sub
            Dim falhas As Integer = 0
            For x As Integer = 1 To total
                ' The first entry already counts as number 1, so installments start at 2. N2 adds
                ' 1 to the typed count to give the total. For example, typing 3 gives " - 2 /4", "
                ' - 3 /4" and " - 4 /4".
                Dim n As String = x + 1
                Dim N2 As String = qtde + 1
                Dim conf As New Configuracoes
                Dim CadastroRealizado As Boolean
                Dim status As String = "Aberto"
                Dim empresa As String = MdiPrincipal.lblNomeEmpresa.Text
                ' Each pass adds one month to the date currently in txtdata and writes it back, so
                ' the dates chain. A first entry on 15/01 gives installments on 15/02, 15/03 and
                ' so on. Afterwards the field shows the last installment's date.
                Dim data As String = DateAdd("m", 1, txtdata.Text)
                txtdata.Text = data
                ' txtDescricao is never written back, so the suffix is never stacked on a previous
                ' one.
                Dim descricao As String = txtDescricao.Text + " - " + n + " /" + N2
                Dim plano As String = cboplano.Text
                Dim valor As String = txtvalor.Text
                Dim data2 As String = Format(Now, "dd/MM/yyyy")
                Dim PlanodeContas2 As String = CboPlanodeContas.Text
                Dim tipopagamento As String = cboPagamento.Text
                Dim codcliente As String = MdiPrincipal.lblIdCliente.Text
                Dim codigo As String = txtCodPlano.Text
                CadastroRealizado = conf.CadastroContasaPagar(empresa, data, descricao, plano, valor, data2, status, PlanodeContas2, codigo, tipopagamento, codcliente)


                ' A failed installment is counted, and the loop carries on with the next month.
                If Not CadastroRealizado Then falhas += 1
            Next
            If falhas = 0 Then
                MsgBox("Cadastro de Parcelas com Sucesso!", MsgBoxStyle.Exclamation, "Cadastro")
            Else
                MsgBox("Cadastro Recusado! Parcelas não cadastradas: " & falhas, MsgBoxStyle.Exclamation, "Cadastro")
            End If
        End If

    End Sub

    Private Sub FrmContasaPagar_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim valida As String
        ' Today's date is the default due date.
        txtdata.Text = Format(Now, "dd/MM/yyyy")


        'carregar plano de contas
        valida = cboplano.Text
        Dim codcliente As String = MdiPrincipal.lblIdCliente.Text
        Dim dados As Configuracoes = New Configuracoes
        Dim simplificado As String = cboplano.Text
        cboplano.DataSource = dados.CarregaPlanoContas(codcliente).tbPlanodeContas
        cboplano.DisplayMember = ("PlanodeContas")
        cboplano.ValueMember() = ("PlanodeContas")

        'carrega tipo de pagamentos
        cboPagamento.DataSource = dados.CarregaPagamentos(codcliente).tbPagamento
        cboPagamento.DisplayMember = "Nome"
        ' The combo's value is the Carencia column, but only its displayed Text is saved.
        cboPagamento.ValueMember = "Carencia"

        ' This call fills the sub-plan combo and the code field for whichever plan is selected
        ' initially.
        cboplano_SelectedValueChanged(cboplano, e)

    End Sub

    Public Sub carregacomboPlano()
        Dim valida As String
        'carregar plano de contas

        Dim dados As Configuracoes = New Configuracoes
        valida = cboplano.Text
        Dim simplificado As String = valida
        Dim codcliente As String = MdiPrincipal.lblIdCliente.Text
        ' The sub-plan list is filtered by the plan text currently shown, scoped to the client.
        CboPlanodeContas.DataSource = dados.ConsultaSubPlano(simplificado, codcliente).tbSubPlanodeContas
        CboPlanodeContas.DisplayMember = ("SubPlano")
        CboPlanodeContas.ValueMember() = ("SubPlano")
    End Sub

    Private Sub txtvalor_LostFocus(sender As Object, e As EventArgs) Handles txtvalor.LostFocus
        Try

            ' Formats the value to two decimals. Text that is not a number throws, and the field
            ' is left as typed.
            txtvalor.Text = FormatNumber(txtvalor.Text, 2)
        Catch Excp As Exception

            Exit Sub
        End Try
    End Sub

    Private Sub cboplano_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboplano.SelectedValueChanged

        ' The sub-plan list is reloaded before the code lookup, so the lookup pairs the new plan
        ' with a sub-plan from that plan.
        carregacomboPlano()
        CarregaCodPlano2()


    End Sub

    Private Sub txtCodPlano_LostFocus(sender As Object, e As EventArgs) Handles txtCodPlano.LostFocus

        carregaCodPlano()

    End Sub

    Public Sub carregaCodPlano()
        Dim conf2 As New Configuracoes
        Dim codigo As String = txtCodPlano.Text
        Dim CadastroRealizado As Boolean
        Dim codcliente As String = MdiPrincipal.lblIdCliente.Text
        ' The returned flag is not used. The plan and sub-plan are read from properties that this
        ' lookup fills on conf2.
        CadastroRealizado = conf2.BuscaCodigoPlanodeContas(codigo, codcliente)
        Dim CodigoPlano, CodigoSubPlano As String

        CodigoPlano = conf2.BuscaCodigoPlanodeContasPlano
        CodigoSubPlano = conf2.BuscaCodigoPlanodeContasSubPlano


        cboplano.Text = CodigoPlano
        CboPlanodeContas.Text = CodigoSubPlano
    End Sub

    Private Sub txtCodPlano_TextChanged(sender As Object, e As EventArgs) Handles txtCodPlano.TextChanged

    End Sub

    Private Sub CboPlanodeContas_LostFocus(sender As Object, e As EventArgs) Handles CboPlanodeContas.LostFocus

    End Sub

    Private Sub CboPlanodeContas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboPlanodeContas.SelectedIndexChanged

    End Sub

    Private Sub CboPlanodeContas_SelectedValueChanged(sender As Object, e As EventArgs) Handles CboPlanodeContas.SelectedValueChanged
        CarregaCodPlano2()
    End Sub

    Public Sub CarregaCodPlano2()
        Dim conf2 As New Configuracoes
        Dim Plano As String = cboplano.Text
        Dim CadastroRealizado As Boolean
        Dim SubPlano As String = CboPlanodeContas.Text
        Dim codcliente As String = MdiPrincipal.lblIdCliente.Text
        ' Looks up the code by the plan and sub-plan pair for this client. The flag is ignored,
        ' and the code comes from a property filled on conf2.
        CadastroRealizado = conf2.BuscaCodigoPlanodeContasCODIGO(Plano, SubPlano, codcliente)
        Dim codigo As String
        codigo = conf2.BuscaCodigoPlanodeContasCodigoSubPlano
        txtCodPlano.Text = codigo
    End Sub

    Private Sub cboplano_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboplano.SelectedIndexChanged

    End Sub
End Class
