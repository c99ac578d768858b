''' <summary>
''' Registers a contact for the client id in MdiPrincipal.lblIdCliente. The category combo is filled
''' on load from CarregaCategoriaContatos. Button1 passes the text of every field plus the category
''' text to CadastraContatos in one call. On success limpa empties the text boxes, while the chosen
''' category stays selected for the next entry.
''' </summary>
Public Class FrmContatos

    Private Sub FrmContatos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim obj As New Configuracoes
        cbotservico.DataSource = obj.CarregaCategoriaContatos(MdiPrincipal.lblIdCliente.Text).TbCategoriaContatos
        cbotservico.DisplayMember = "Categoria"
        cbotservico.ValueMember = "Categoria"
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim obj As New Configuracoes
        Dim result As Boolean
        ' Arguments are matched by position, so their order must follow CadastraContatos.
        result = obj.CadastraContatos(txtcliente.Text, txtcep.Text, txtcidade.Text, txtendereco.Text, txtestado.Text, txtbairro.Text, txttelefone.Text, txtcelular.Text, txtemail.Text, cbotservico.Text, txtobs.Text, MdiPrincipal.lblIdCliente.Text)
        If result Then
            MsgBox("Cadastrado Realizado com sucesso", MsgBoxStyle.Information, "Cadastro")
            limpa()
        Else
            MsgBox("Arquivo Não Cadastrado com sucesso", MsgBoxStyle.Information, "Cadastro")
        End If
    End Sub

    Public Sub limpa()
        txtcliente.Text = ""
        txtendereco.Text = ""
        txtbairro.Text = ""
        txtcidade.Text = ""
        txtestado.Text = ""
        txtcep.Text = ""
        txttelefone.Text = ""
        txtcelular.Text = ""
        txtemail.Text = ""
        txtobs.Text = ""
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Dispose()
        Me.Close()
    End Sub
End Class
