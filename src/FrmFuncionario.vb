''' <summary>
''' Provides the employee registration screen. On load it binds the sector combo to a table that
''' Configuracoes supplies. The save button gathers the text boxes and joins the four address boxes
''' into one string. It then checks that the listed fields are filled and that the CPF is valid, and
''' hands every value as plain text to Configuracoes.ModuloCadastroFuncionario. LostFocus handlers
''' upper-case the first letter of several boxes, and leaving the CPF box shows its validity in
''' lblmsg.
''' </summary>
Public Class FrmFuncionario
    Private Sub FrmFuncionario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        txtcpf.Focus()
        carregaCombo()
    End Sub
    ''' <summary>
    ''' Both DisplayMember and ValueMember are NomeSetor, so cboSetor.Text holds the visible sector
    ''' name.
    ''' </summary>
    Sub carregaCombo()
        Dim obj As New Configuracoes
        cboSetor.DataSource = obj.CarregaComboSetorFuncionario.TbSetorFuncionario
        cboSetor.DisplayMember = "NomeSetor"
        cboSetor.ValueMember = "NomeSetor"
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' Hide keeps this form instance and its typed values alive, so reshowing the same instance
        ' shows the earlier entries.
        Me.Hide()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim cpf As String = txtcpf.Text
        Dim rg As String = txtrg.Text
        Dim nome As String = txtnome.Text
        Dim datanasc As String = txtdataNasc.Text
        ' The parts are joined with single spaces even when one is empty, so "Rua", "Flores", ""
        ' and "10" become "Rua Flores  10" with two spaces.
        Dim endereco As String = txtlogradouro.Text + " " + txtendereco.Text + " " + txtenderecocomplemento.Text + " " + txtendereconumero.Text
        Dim bairro As String = txtbairro.Text
        Dim cidade As String = txtcidade.Text
        Dim uf As String = txtuf.Text
        Dim fonecomer As String = txttelefonecomercial.Text
        Dim fonecelular As String = txttelefonecelular.Text
        ' Every record is saved with the department selected in the combo.
        Dim comissao As String = cboSetor.Text
        Dim salario As String = txtsalario.Text
        Dim sucesso As Boolean
        Dim objconfig As New Configuracoes


        ' Or evaluates every comparison, and any one empty box among those listed stops the save.
        If (txtcpf.Text = "" Or txtrg.Text = "" Or txtnome.Text = "" Or txtdataNasc.Text = "" Or _
            txtendereco.Text = "" Or txtbairro.Text = "" Or txtcidade.Text = "" Or txtbairro.Text = "" Or _
            txtuf.Text = "" Or txttelefonecomercial.Text = "" Or txttelefonecelular.Text = "") Then

            MsgBox("Preencha todos Campos", vbCritical, "Validação dos campos")
        ElseIf Not objconfig.ValidaCPF(cpf) Then
            MsgBox("CPF INVÁLIDO", vbCritical, "Validação dos campos")
        Else

            ' Date of birth and salary are passed as unconverted text, so any parsing is left to
            ' ModuloCadastroFuncionario.
            sucesso = objconfig.ModuloCadastroFuncionario(cpf, rg, nome, datanasc, endereco, bairro, cidade, uf, fonecomer, fonecelular, comissao, salario)

            If sucesso Then
                MsgBox("Cadastrado Realizado com sucesso", MsgBoxStyle.Information, "Cadastro")
                ' Fields are cleared only after a successful save, so on failure the user keeps
                ' their input and can retry.
                apaga()

            Else
                MsgBox("Arquivo Não Cadastrado com sucesso", MsgBoxStyle.Information, "Cadastro")

            End If
        End If
    End Sub
    Sub apaga()
        txtcpf.Text = ""
        txtrg.Text = ""
        txtnome.Text = ""
        txtdataNasc.Text = ""
        txtendereco.Text = ""
        txtbairro.Text = ""
        txtcidade.Text = ""
        txtuf.Text = ""
        txttelefonecomercial.Text = ""
        txttelefonecelular.Text = ""
        cboSetor.Text = ""
        txtsalario.Text = ""

    End Sub
    Private Sub txtnome_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtnome.LostFocus
        ' Only the first character changes, so "maria silva" becomes "Maria silva". An empty box
        ' stays empty because Mid returns an empty string.
        txtnome.Text = UCase(Mid(txtnome.Text, 1, 1)) & Mid(txtnome.Text, 2, Len(txtnome.Text))
    End Sub

    Private Sub txtnome_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtnome.TextChanged

    End Sub

    Private Sub txtendereco_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtendereco.LostFocus

        txtendereco.Text = UCase(Mid(txtendereco.Text, 1, 1)) & Mid(txtendereco.Text, 2, Len(txtendereco.Text))

    End Sub

    Private Sub txtendereco_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtendereco.TextChanged

    End Sub

    Private Sub txtbairro_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbairro.LostFocus

        txtbairro.Text = UCase(Mid(txtbairro.Text, 1, 1)) & Mid(txtbairro.Text, 2, Len(txtbairro.Text))

    End Sub

    Private Sub txtbairro_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbairro.TextChanged

    End Sub

    Private Sub txtcidade_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcidade.LostFocus
        txtcidade.Text = UCase(Mid(txtcidade.Text, 1, 1)) & Mid(txtcidade.Text, 2, Len(txtcidade.Text))

    End Sub

    ''' <summary>
    ''' Gives feedback on the CPF without saving: lblmsg shows green text for a valid CPF and red
    ''' text for an invalid one.
    ''' </summary>
    Public Sub ValidaCpf()
        Dim objValidaCpf As New Configuracoes
        Dim cpf1 As String = txtcpf.Text
        Dim validacpf As Boolean = objValidaCpf.ValidaCPF(cpf1)
        If validacpf Then
            lblmsg.Text = "CPF VÁLIDO"
            lblmsg.ForeColor = Color.Green

        Else
            lblmsg.Text = "CPF INVÁLIDO"
            lblmsg.ForeColor = Color.Red
        End If
    End Sub

    Private Sub txtcpf_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcpf.LostFocus
        ' The result is shown in lblmsg. Button1_Click checks the CPF again before saving.
        ValidaCpf()
    End Sub
    Public Sub CarregaCep()


    End Sub
    Private Sub txtcep_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcep.LostFocus
        CarregaCep()
    End Sub
End Class
