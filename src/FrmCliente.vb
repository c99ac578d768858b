' Windows Forms dialog that registers a new customer or updates an existing one, reading every
' value from its text and combo boxes and passing them as strings to Configuracoes. On load,
' carregarbotao picks the mode from whether txtnome already holds text: when empty, Button1 checks
' for an existing document number and then CadastraCliente inserts; when filled, btosalvar calls
' AlteraCliente. The number in txtCpf is validated as a CPF or a CNPJ when it loses focus,
' depending on two check boxes kept mutually exclusive. The user name and owning account id come
' from labels on MdiPrincipal.
Imports System.Windows.Forms.MaskedTextBox
Imports Newtonsoft.Json


Public Class FrmCliente

    ''' <summary>
    ''' Inserts a new customer after checking that ten required fields are non-empty; txtuf, txtobs,
    ''' the contact fields and the combo boxes may stay blank.
    ''' </summary>
    Public Sub CadastraCliente()
        ' Or does not short-circuit, so every field is read, and a single blank field stops the
        ' whole save with one message.
        If txtCpf.Text = "" Or _
       txtnome.Text = "" Or _
       txtResponsavel.Text = "" Or _
       txtenderecojunto.Text = "" Or _
       txtbairro.Text = "" Or _
       txtcep.Text = "" Or _
       txtcidade.Text = "" Or _
       txttelefonecomercial.Text = "" Or _
       txttelefonecelular.Text = "" Or _
       txtmail.Text = "" Then
            MsgBox("Preencha todos os campos", MsgBoxStyle.Exclamation, "Validação de Campos")
        Else
            ' The Outlook step runs before the insert, so it happens even if the insert then
            ' fails.
            If CheckBox1.Checked = True Then
                CadastradatamsOutlook()
            End If
            Dim c As New Configuracoes
            Dim cpf, pessoacontato, razaosocial, nome, datanascimento, enderecojunto, bairro, cidade, uf, telefonecomercial As String
            Dim telefonecelular, mail, cep, nomefantasia, rgcontato, cpfcontato, obs, usuariocriador, responsavel, tipoCliente, idMasterAdmin, Excluido, sts As String
            Dim resultado As Boolean
            cpf = txtCpf.Text
            ' The contact person is always sent as the constant "0" and the deleted flag as the
            ' text "False", not as real values.
            pessoacontato = "0"
            razaosocial = txtnome.Text
            nome = txtdatanascimento.Text
            enderecojunto = txtenderecojunto.Text
            bairro = txtbairro.Text
            cidade = txtcidade.Text
            uf = txtuf.Text
            telefonecomercial = txttelefonecomercial.Text
            telefonecelular = txttelefonecelular.Text
            mail = txtmail.Text
            cep = txtcep.Text
            nomefantasia = TextBox1.Text
            rgcontato = txtrgcontato.Text
            cpfcontato = txtcpfcontato.Text
            obs = txtobs.Text
            usuariocriador = MdiPrincipal.lblUser.Text
            responsavel = txtResponsavel.Text
            tipoCliente = cboTipoCliente.Text
            idMasterAdmin = MdiPrincipal.lblIdCliente.Text
            Excluido = "False"
            sts = cboStatus.Text

            ' A status left blank is stored as "Sim", so every new record gets a non-empty status.
            If cboStatus.Text = "" Then
                sts = "Sim"
            End If

            resultado = c.CadastroCliente(cpf, pessoacontato, razaosocial, nome, enderecojunto, bairro, cidade, uf, telefonecomercial, telefonecelular, mail, cep, nomefantasia, rgcontato, cpfcontato, obs, usuariocriador, responsavel, Excluido, idMasterAdmin, sts, tipoCliente)
            ' On success the fields are cleared and the form is disposed and closed; on failure it
            ' stays open with the data intact so the user can retry.
            If resultado = True Then
                MsgBox("Cadastrado Realizado com sucesso", MsgBoxStyle.Information, "Cadastro")
                apaga()
                Dispose()
                Me.Close()
            Else
                MsgBox("Arquivo Não Cadastrado com sucesso", MsgBoxStyle.Information, "Cadastro")
                Exit Sub
            End If
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim cpf, c As String
        Dim evc As Boolean
        Dim r As New Configuracoes
        Dim idMasterAdmin As String
        idMasterAdmin = MdiPrincipal.lblIdCliente.Text
        cpf = txtCpf.Text
        ' Only an exact text match between txtCpf and VerificaClienteExistenteCPF, read after the
        ' lookup, counts as a duplicate; any other value, including different mask formatting,
        ' goes on to registration.
        evc = r.VerificaClienteExistente(cpf, idMasterAdmin)
        c = r.VerificaClienteExistenteCPF
        If cpf = c Then
            MsgBox("Cliente Já esta Cadastrado", MsgBoxStyle.Exclamation, "Cadastro")
        Else
            CadastraCliente()
        End If

    End Sub

    ''' <summary>
    ''' Clears the document, name, address, phone, mail and fantasy-name fields only; txtuf, txtobs,
    ''' txtResponsavel and the contact fields keep their text.
    ''' </summary>
    Sub apaga()
        txtCpf.Text = ""
        txtnome.Text = ""
        txtbairro.Text = ""
        txtcep.Text = ""
        txtcidade.Text = ""
        txttelefonecomercial.Text = ""
        txttelefonecelular.Text = ""
        txtmail.Text = ""
        txtcep.Text = ""
        TextBox1.Text = ""
        txtenderecojunto.Text = ""

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Hides instead of closing, so the form instance and whatever was typed survive until it
        ' is shown again.
        Me.Hide()

    End Sub

    Private Sub FrmCliente_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Must run before the user edits anything, because the mode depends on whether the caller
        ' filled txtnome before showing the form.
        carregarbotao()
        txtCpf.Focus()

        Dim c As New Configuracoes

        ' Sets the labels to match the initial check box state, because CheckedChanged does not
        ' fire for the designer's initial value.
        If ChecaCPF.Checked = True Then
            lblFantasia.Text = "Pessoa de Contato:"
            lblrazao.Text = "Nome:"
        Else
            lblFantasia.Text = "Nome Fantasia"
            lblrazao.Text = "Razão Social:"
        End If


    End Sub
    ''' <summary>
    ''' Shows exactly one of the two save buttons: Button1 (insert with duplicate check) when
    ''' txtnome is empty, btosalvar (update) otherwise.
    ''' </summary>
    Sub carregarbotao()
        If txtnome.Text = "" Then
            btosalvar.Enabled = False
            btosalvar.Visible = False
            Button1.Enabled = True
            Button1.Visible = True
        Else
            btosalvar.Enabled = True
            btosalvar.Visible = True
            Button1.Enabled = False
            Button1.Visible = False


        End If

    End Sub

    Private Sub txtCpf_LostFocus(sender As Object, e As EventArgs) Handles txtCpf.LostFocus
        ' With neither box checked the number is not validated at all, and lblmsg keeps its
        ' previous text.
        If ChecaCNPJ.Checked = False And ChecaCPF.Checked = False Then
            MsgBox("Selecione as opções de Cnpj ou Cpf", MsgBoxStyle.Information, "Seleção")
            Exit Sub
        End If
        If ChecaCNPJ.Checked = True Then
            ValidaCNPJ()
        End If
        If ChecaCPF.Checked = True Then
            ValidaCpf()
        End If
    End Sub

    Sub ValidaCpf()
        Dim c As New Configuracoes
        Dim cpf As String
        Dim r As Boolean
        cpf = txtCpf.Text
        r = c.ValidaCPF(cpf)
        If r = True Then
            lblmsg.Text = "CPF VÁLIDO"
            lblmsg.ForeColor = Color.Green
        Else
            lblmsg.Text = "CPF INVÁLIDO"
            lblmsg.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Strips the mask before validating, so 11.222.333/4444-55 becomes 11222333444455; ValidaCpf
    ''' passes the text unchanged.
    ''' </summary>
    Sub ValidaCNPJ()
        Dim c As New Configuracoes
        Dim cnpj As String
        Dim r As Boolean
        cnpj = txtCpf.Text

        cnpj = cnpj.Replace(".", "").Replace("/", "").Replace("-", "")

        r = c.ValidaCNPJ(cnpj)
        If r = True Then
            lblmsg.Text = "CNPJ VÁLIDO"
            lblmsg.ForeColor = Color.Green
        Else
            lblmsg.Text = "CNPJ INVÁLIDO"
            lblmsg.ForeColor = Color.Red
        End If
    End Sub


    ''' <summary>
    ''' A CPF means a person, so the labels switch from company wording (fantasy name, legal name)
    ''' to contact-person and name wording.
    ''' </summary>
    Private Sub ChecaCPF_CheckedChanged(sender As Object, e As EventArgs) Handles ChecaCPF.CheckedChanged
        If ChecaCPF.Checked = True Then
            lblFantasia.Text = "Pessoa de Contato:"
            lblrazao.Text = "Nome:"

        Else
            lblFantasia.Text = "Nome Fantasia"
            lblrazao.Text = "Razão Social:"

        End If
    End Sub

    Private Sub ChecaCNPJ_CheckedChanged(sender As Object, e As EventArgs) Handles ChecaCNPJ.CheckedChanged
        ' Unchecking ChecaCPF here also raises ChecaCPF_CheckedChanged, which restores the company
        ' labels.
        If ChecaCNPJ.Checked = True And ChecaCPF.Checked = True Then
            ChecaCPF.Checked = False
        Else

        End If
    End Sub


    Private Sub txtCpf_MaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs) Handles txtCpf.MaskInputRejected

    End Sub

    Private Sub ChecaCPF_Click(sender As Object, e As EventArgs) Handles ChecaCPF.Click
        ' Together with ChecaCNPJ_CheckedChanged this keeps the two boxes from being checked at
        ' the same time.
        If ChecaCPF.Checked = True Then
            ChecaCNPJ.Checked = False
        End If
    End Sub

    Private Sub txtcep_LostFocus(sender As Object, e As EventArgs) Handles txtcep.LostFocus
    End Sub

    Sub CarregaCep()

        Try



        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same duplicate test as Button1_Click, but a non-duplicate leads to an update instead of an
    ''' insert.
    ''' </summary>
    Sub VerificaClienteExistente()
        Dim cpf, c As String
        Dim evc As Boolean
        Dim r As New Configuracoes
        Dim idMasterAdmin As String
        idMasterAdmin = MdiPrincipal.lblIdCliente.Text
        cpf = txtCpf.Text
        evc = r.VerificaClienteExistente(cpf, idMasterAdmin)
        c = r.VerificaClienteExistenteCPF
        If cpf = c Then
            MsgBox("Cliente Já esta Cadastrado", MsgBoxStyle.Exclamation, "Cadastro")
        Else
            AlteraCliente()
        End If

    End Sub

    Sub AlteraCliente()
        Dim c As New Configuracoes
        Dim idcliente, cpf, pessoacontato, razaosocial, nome, datanascimento, enderecojunto, bairro, cidade, uf, telefonecomercial As String
        Dim telefonecelular, mail, cep, nomefantasia, rgcontato, cpfcontato, obs, usuariocriador, responsavel, tipoCliente, idMasterAdmin, Excluido, sts As String
        Dim resultado As Boolean

        ' The record to update is identified by the text in lblidnumero, which the caller has to
        ' fill before the form is used.
        idcliente = lblidnumero.Text
        cpf = txtCpf.Text
        pessoacontato = "0"
        razaosocial = txtnome.Text
        nome = txtdatanascimento.Text
        enderecojunto = txtenderecojunto.Text
        bairro = txtbairro.Text
        cidade = txtcidade.Text
        uf = txtuf.Text
        telefonecomercial = txttelefonecomercial.Text
        telefonecelular = txttelefonecelular.Text
        mail = txtmail.Text
        cep = txtcep.Text
        nomefantasia = TextBox1.Text
        rgcontato = txtrgcontato.Text
        cpfcontato = txtcpfcontato.Text
        obs = txtobs.Text
        usuariocriador = MdiPrincipal.lblUser.Text
        responsavel = txtResponsavel.Text
        sts = cboStatus.Text
        tipoCliente = cboTipoCliente.Text

        idMasterAdmin = MdiPrincipal.lblIdCliente.Text

        ' As with inserts, a blank status is saved as "Sim".
        If cboStatus.Text = "" Then
            sts = "Sim"
        End If

        resultado = c.AlteraCliente(idcliente, cpf, pessoacontato, razaosocial, nome, enderecojunto, bairro, cidade, uf, telefonecomercial, telefonecelular, mail, cep, nomefantasia, rgcontato, cpfcontato, obs, usuariocriador, responsavel, idMasterAdmin, sts, tipoCliente)
        If resultado = True Then

            MsgBox("Cliente Alterado com sucesso", MsgBoxStyle.Information, "Alterado")
            ' Unlike CadastraCliente, the Outlook step runs only after a successful update.
            If CheckBox1.Checked = True Then
                CadastradatamsOutlook()
            End If
            apaga()
            Dispose()
            Me.Close()
        Else
            MsgBox("Arquivo Não Alterado com sucesso", MsgBoxStyle.Information, "Alterado")
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Saves straight through AlteraCliente with no required-field or duplicate check.
    ''' </summary>
    Private Sub btosalvar_Click(sender As Object, e As EventArgs) Handles btosalvar.Click

        AlteraCliente()

    End Sub

    ''' <summary>
    ''' Ends every process named OUTLOOK; the first Kill that throws stops the loop and the
    ''' exception is ignored.
    ''' </summary>
    Sub KillProcesses()
        Dim s As Process() = Process.GetProcessesByName("OUTLOOK")
        Try
            For Each p As Process In s
                p.Kill()
            Next
        Catch ex As Exception

        Finally
            For Each p As Process In s
                ' Each process handle is disposed in its own Try, so one failure does not leave
                ' the remaining handles undisposed.
                Try : p.Dispose() : Catch : End Try
            Next
        End Try

    End Sub
    Sub CadastradatamsOutlook()
        ' Outlook is closed without asking the user, which discards any unsaved work in it.
        KillProcesses()
        Try
        Catch ex As Exception
            MsgBox("Para Integração do Ms Outlook verifique que  ele está Fechado", MsgBoxStyle.Exclamation, "Integração")
        End Try

    End Sub

    Private Sub txtmail_LostFocus(sender As Object, e As EventArgs) Handles txtmail.LostFocus
        txtmail.Text = LCase(txtmail.Text)
    End Sub

    Private Sub txtmail_TextChanged(sender As Object, e As EventArgs) Handles txtmail.TextChanged

    End Sub

    Private Sub txtcep_MaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs) Handles txtcep.MaskInputRejected

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs)

    End Sub
End Class
