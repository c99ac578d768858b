''' <summary>
''' Records an amount to be received through Configuracoes.PlanoRecebimento, always with status
''' "Aberto" and the client id read from the main MDI form's label. The three account fields are
''' kept in step. Choosing a group in cboplano reloads the sub-account list and then looks up the
''' matching code into txtCodPlano, and choosing a sub-account repeats that code lookup. Leaving
''' txtCodPlano runs the reverse lookup from code to group and sub-account names. After a successful
''' save the user may add monthly copies, and the main form's finance panel is refreshed before this
''' form is disposed; the main form's balances are refreshed after every save attempt.
''' </summary>
Public Class FrmCadastroReceber

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim status As String
        Dim dataReceber As Date
        Dim Descricao, forma, planodecontas, tipo, valor, plano, codPlano As String
        Dim configuracao As Configuracoes
        Dim Situacao As Boolean

        status = "Aberto"

        ' CDate reads the text with the current culture, so text that is not a date throws here
        ' and nothing is saved.
        dataReceber = CDate(txtdata.Text)
        Descricao = txtDescricao.Text
        forma = cboRecebimento.Text
        planodecontas = CboPlanodeContas.Text
        ' tipo and forma both take the payment combo's text, so the same value is passed twice.
        tipo = cboRecebimento.Text
        valor = txtvalor.Text
        plano = Me.cboplano.Text
        codPlano = Me.txtCodPlano.Text
        Dim IdCliente As String = My.Forms.MdiPrincipal.lblIdCliente.Text

        configuracao = New Configuracoes

        Dim valorDecimal As Decimal
        ' NumberStyles.Any with the current culture also accepts the separators written by
        ' txtvalor_LostFocus. When parsing fails, Situacao keeps its default False and the refusal
        ' message is shown.
        If Decimal.TryParse(valor, Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, valorDecimal) Then
            Situacao = CBool(configuracao.PlanoRecebimento(dataReceber, Descricao, forma, _
                                planodecontas, tipo, valorDecimal, status, plano, codPlano, IdCliente))
        End If

        If Situacao = True Then

            MsgBox("Cadastro Realizado com sucesso !", MsgBoxStyle.Exclamation, "Cadastro")
            ' Runs before Dispose because it reads this form's controls and moves txtdata forward
            ' for each copy.
            CadastroEmMassa()
            My.Forms.MdiPrincipal.painelFinanceiro()
            Me.Dispose()
            Hide()
        Else
            MsgBox("Cadastro Recusado !", MsgBoxStyle.Exclamation, "Cadastro")

        End If
        ' Runs after both success and refusal, so the main form's totals are refreshed either way.
        My.Forms.MdiPrincipal.BuscaSaldoReceber()
        My.Forms.MdiPrincipal.BuscaSaldoGeral()
    End Sub

    Private Sub FrmCadastroReceber_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' This day-first format is the text CDate and DateAdd parse later.
        txtdata.Text = Format(Now, "dd/MM/yyyy")
        Dim plano As String = Me.cboplano.Text
        Dim configuracao As New Configuracoes
        Dim IdCliente As String = My.Forms.MdiPrincipal.lblIdCliente.Text
        ' DisplayMember and ValueMember are the same column, so the group name is both shown and
        ' used as the value. The other code reads only the combos' Text.
        Me.cboplano.DataSource = configuracao.CarregaPlanoContas(IdCliente).TbPlanodeContas
        Me.cboplano.DisplayMember = "PlanodeContas"
        Me.cboplano.ValueMember = "PlanodeContas"

        Me.cboRecebimento.DataSource = configuracao.CarregaPagamentos(IdCliente).TbPagamento
        Me.cboRecebimento.DisplayMember = "Nome"
        Me.cboRecebimento.ValueMember = "Carencia"
        ' Loads the sub-accounts and code for whichever group is selected once the list is bound
        ' (Mono raises no SelectedValueChanged when the members are set).
        cboplano_SelectedValueChanged(cboplano, e)
    End Sub
    ''' <summary>
    ''' Binds the sub-accounts of the group whose name cboplano currently shows. The caller then
    ''' runs the code lookup, so the lookup sees the newly bound sub-account.
    ''' </summary>
    Public Sub carregacomboPlano()
        Dim configuracao As New Configuracoes
        Dim MeuSubPlano As String = Me.cboplano.Text
        Dim IdCliente As String = My.Forms.MdiPrincipal.lblIdCliente.Text
        Me.CboPlanodeContas.DataSource = configuracao.ConsultaSubPlano(MeuSubPlano, IdCliente).TbSubPlanodeContas
        Me.CboPlanodeContas.DisplayMember = "SubPlano"
        Me.CboPlanodeContas.ValueMember = "SubPlano"


    End Sub

    Private Sub txtvalor_LostFocus(sender As Object, e As EventArgs) Handles txtvalor.LostFocus
        Try
            ' Rounds to two decimals for display, e.g. 12.5 becomes 12.50 with the culture's
            ' separators. Text that is not a number is left as typed, and the save is refused
            ' instead.
            txtvalor.Text = FormatNumber(txtvalor.Text, 2)
        Catch ex As Exception


        End Try
    End Sub

    Private Sub txtvalor_TextChanged(sender As Object, e As EventArgs) Handles txtvalor.TextChanged

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' Leaves without saving anything.
        Me.Dispose()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Asks for a count and saves that many copies, moving txtdata forward one month each time.
    ''' Each date is based on the previous one, so the day can drift: 31/01 becomes 28/02, then
    ''' 28/03. Empty or cancelled input adds nothing. Zero still shows the success message.
    ''' </summary>
    Public Sub CadastroEmMassa()
        Dim resultado, Descricao, forma, planodecontas, tipo, codPlano As String
        Dim dataReceber As Date
        Dim quantidade, num As Integer
        If MsgBox("Deseja Cadastrar mais Contas desta descrição?", MsgBoxStyle.YesNo, "Cadastro em Massa") = MsgBoxResult.Yes Then
            resultado = InputBox("Quantos Parlelas, Deseja Cadastrar com essa mesma descrição? (Obs: Não esqueça que já foi cadastrada a primeira conta)", "Quantidade")
            ' Text that is not an integer exits with no message. A negative count makes the loop
            ' run zero times, and the success message still appears.
            If Not Integer.TryParse(resultado, quantidade) Then Exit Sub
            Dim todasGravadas As Boolean = True
            For num = 1 To quantidade Step 1
                Dim status, planodeconta As String
                Dim dataReceber1 As Date
                Dim configuracao As Configuracoes
                Dim Situacao As Boolean

                ' DateAdd converts the text with the current culture. CStr writes the result back
                ' in the same culture's short date format, so the next pass reads it back the same
                ' way. txtdata keeps the last date when the loop ends.
                dataReceber1 = DateAdd("m", 1, txtdata.Text)
                txtdata.Text = CStr(dataReceber1)
                Descricao = txtDescricao.Text
                forma = cboRecebimento.Text
                planodecontas = CboPlanodeContas.Text
                tipo = cboRecebimento.Text
                Dim valor As String = txtvalor.Text
                status = "Aberto"
                planodeconta = cboplano.Text
                codPlano = txtCodPlano.Text

                configuracao = New Configuracoes
                Dim IdCliente As String = My.Forms.MdiPrincipal.lblIdCliente.Text
                ' Argument order matches the first save: sub-account, then group name, then code.
                Situacao = CBool(configuracao.PlanoRecebimento(dataReceber1, Descricao, forma, _
                                    planodecontas, tipo, CDec(valor), status, planodeconta, codPlano, IdCliente))
                ' A refused copy does not stop the loop. The remaining copies are still sent, and
                ' one summary message reports whether any copy failed.
                If Not Situacao Then todasGravadas = False

            Next

            If todasGravadas Then
                MsgBox("Cadastro de Parcelas com Sucesso!", MsgBoxStyle.Exclamation, "Cadastro")
            Else
                MsgBox("Cadastro de Parcelas Recusado !", MsgBoxStyle.Exclamation, "Cadastro")
            End If

        End If
    End Sub

    Private Sub txtCodPlano_LostFocus(sender As Object, e As EventArgs) Handles txtCodPlano.LostFocus
        carregaCodPlano()
    End Sub
    ''' <summary>
    ''' BuscaCodigoPlanodeContas must run first, because the names are read back from properties of
    ''' the same Configuracoes instance. Its result is not checked, so whatever those properties
    ''' hold is written into both combos.
    ''' </summary>
    Public Sub carregaCodPlano()
        Dim configuracao As Configuracoes
        configuracao = New Configuracoes
        Dim CodigoPlano As String = txtCodPlano.Text
        Dim Nome, sub_plano As String
        Dim IdCliente As String = My.Forms.MdiPrincipal.lblIdCliente.Text
        Dim Situacao As Boolean = CBool(configuracao.BuscaCodigoPlanodeContas(CodigoPlano, IdCliente))
        Nome = configuracao.BuscaCodigoPlanodeContasPlano
        sub_plano = configuracao.BuscaCodigoPlanodeContasSubPlano
        cboplano.Text = Nome
        CboPlanodeContas.Text = sub_plano
    End Sub
    ''' <summary>
    ''' Reverse of carregaCodPlano: it sends the group and sub-account texts and reads the code back
    ''' from the same instance's property, whatever the lookup returned.
    ''' </summary>
    Public Sub CarregaCodPlano2()
        Dim configuracao As Configuracoes
        configuracao = New Configuracoes
        Dim cod_plano As String
        Dim mConta1 As String = cboplano.Text
        Dim mConta2 As String = CboPlanodeContas.Text
        Dim IdCliente As String = My.Forms.MdiPrincipal.lblIdCliente.Text
        Dim Situacao As Boolean = CBool(configuracao.BuscaCodigoPlanodeContasCODIGO(mConta1, mConta2, IdCliente))
        cod_plano = configuracao.BuscaCodigoPlanodeContasCodigoSubPlano
        txtCodPlano.Text = cod_plano
    End Sub

    Private Sub txtCodPlano_TextChanged(sender As Object, e As EventArgs) Handles txtCodPlano.TextChanged

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboPlanodeContas.SelectedIndexChanged

    End Sub

    Private Sub cboplano_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboplano.SelectedIndexChanged

    End Sub

    Private Sub cboplano_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboplano.SelectedValueChanged
        ' The sub-account list is rebound before the code lookup, so the code matches the group
        ' just chosen.
        carregacomboPlano()
        CarregaCodPlano2()
    End Sub


    Private Sub CboPlanodeContas_SelectedValueChanged(sender As Object, e As EventArgs) Handles CboPlanodeContas.SelectedValueChanged
        ' Only the code is refreshed here, because the group and its sub-account list stay the
        ' same.
        CarregaCodPlano2()

    End Sub
End Class
