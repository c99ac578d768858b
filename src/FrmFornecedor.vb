''' <summary>
''' A Windows Forms window for entering a supplier record. On load it fills the street-type combo
''' box and the category combo box from Configuracoes, both filtered by the id shown in the main MDI
''' window. The save button checks that every text field is filled in, merges the four address parts
''' into one string, and sends everything with that same id to
''' Configuracoes.ModuloCadastroFornecedor. If the save succeeds, apaga clears the inputs. Several
''' LostFocus handlers capitalize the first letter of what was typed.
''' </summary>
Public Class FrmFornecedor

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The id is read from a label on MdiPrincipal each time a handler runs, so it follows
        ' whatever that label holds at that moment.
        Dim id As String = MdiPrincipal.lblIdCliente.Text
        Dim codigo, numero, nome, endereco, bairro, cidade, cep, uf, telefone, telefone_2, contato As String
        Dim cadastro As Boolean
        Dim cfg As New Configuracoes
        ' This form has no inputs for codigo or numero, so both are always sent as the constant
        ' "00".
        codigo = "00"
        numero = "00"
        nome = txtnome.Text
        ' The parts are joined with single spaces. For example, "Rua", "Alfa", "Bloco B" and "12"
        ' become "Rua Alfa Bloco B 12". Because the display and value members are the same column,
        ' txtlogradouro.Text is the street-type description itself.
        endereco = txtlogradouro.Text + " " + txtendereco.Text + " " + txtenderecocomplemento.Text + " " + txtendereconumero.Text
        bairro = txtbairro.Text
        cidade = txtcidade.Text
        cep = txtcep.Text
        uf = txtuf.Text
        telefone = txttelefonecomercial.Text
        telefone_2 = txttelefonecelular.Text
        contato = txtcontato.Text
        Dim cate As String = ComboBox1.Text

        ' Required fields are checked on the controls, not on the built values. The category is
        ' not among them, so it may be saved empty.
        If (txtnome.Text = "" Or txtlogradouro.Text = "" Or txtendereco.Text = "" Or txtenderecocomplemento.Text = "" Or txtendereconumero.Text = "" Or txtbairro.Text = "" Or txtcidade.Text = "" Or txtcep.Text = "" Or txtuf.Text = "" Or txttelefonecomercial.Text = "" Or txttelefonecelular.Text = "" Or txtcontato.Text = "") Then

            MsgBox("Preencha todos os campos", MsgBoxStyle.Exclamation, "Validação de Campos")

        Else

            ' The arguments are positional, so their order must match the parameters of
            ' ModuloCadastroFornecedor, with the category and the id last. The Boolean result
            ' alone decides which message is shown.
            cadastro = cfg.ModuloCadastroFornecedor(codigo, numero, nome, endereco, bairro, cidade, cep, uf, telefone, telefone_2, contato, cate, id)
            If (cadastro) Then
                MsgBox("Cadastrado Realizado com sucesso", MsgBoxStyle.Information, "Cadastro")
                ' The fields are cleared only after a successful save, so after a failed save the
                ' typed values stay for the user to correct.
                apaga()
            Else
                MsgBox("Arquivo Não Cadastrado com sucesso", MsgBoxStyle.Information, "Cadastro")

            End If

        End If

    End Sub

    ''' <summary>
    ''' Clears the same twelve text boxes that the save handler requires. ComboBox1 is not touched,
    ''' so the chosen category carries over to the next entry.
    ''' </summary>
    Public Sub apaga()
        txtnome.Text = ""
        txtlogradouro.Text = ""
        txtendereco.Text = ""
        txtenderecocomplemento.Text = ""
        txtendereconumero.Text = ""
        txtbairro.Text = ""
        txtcidade.Text = ""
        txtcep.Text = ""
        txtuf.Text = ""
        txttelefonecomercial.Text = ""
        txttelefonecelular.Text = ""
        txtcontato.Text = ""
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Hide keeps this form instance and its contents alive. WinForms raises Load only once per
        ' instance, so showing the form again does not reload the combo boxes.
        Me.Hide()

    End Sub

    Private Sub FrmFornecedor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim cfg As New Configuracoes
        Dim logradouro As String = txtlogradouro.Text
        Dim id As String = MdiPrincipal.lblIdCliente.Text

        ' The data source is the tbTipoLogradouro table of the object returned by
        ' CarregaLagradouro. Its descTipoLogradouro column serves as both the display text and the
        ' value.
        txtlogradouro.DataSource = cfg.CarregaLagradouro(id).tbTipoLogradouro
        txtlogradouro.DisplayMember = "descTipoLogradouro"
        txtlogradouro.ValueMember = "descTipoLogradouro"

        CarregaCategoria()

    End Sub
    Sub CarregaCategoria()
        Dim cfg As New Configuracoes
        Dim id As String = MdiPrincipal.lblIdCliente.Text

        With ComboBox1
            ' Category binding works the same way as the street-type binding: one column,
            ' categoriaFornecedor, is used for both display and value.
            .DataSource = cfg.CategoriaFornecedor(id).TbCategoriaFornecedor
            .ValueMember = "categoriaFornecedor"
            .DisplayMember = "categoriaFornecedor"
        End With

    End Sub

    Private Sub txtnome_LostFocus(sender As Object, e As EventArgs) Handles txtnome.LostFocus
        ' Only the first character is upper-cased and the rest is kept as typed, so "são paulo"
        ' becomes "São paulo". For empty text both Mid calls return "", so the box stays empty.
        txtnome.Text = UCase(Mid(txtnome.Text, 1, 1)) + Mid(txtnome.Text, 2, Len(txtnome.Text))
    End Sub

    Private Sub txtnome_TextChanged(sender As Object, e As EventArgs) Handles txtnome.TextChanged

    End Sub

    Private Sub txtendereco_LostFocus(sender As Object, e As EventArgs) Handles txtendereco.LostFocus
        txtendereco.Text = UCase(Mid(txtendereco.Text, 1, 1)) + Mid(txtendereco.Text, 2, Len(txtendereco.Text))
    End Sub
    Private Sub txtendereco_TextChanged(sender As Object, e As EventArgs) Handles txtendereco.TextChanged
    End Sub

    Private Sub txtcidade_LostFocus(sender As Object, e As EventArgs) Handles txtcidade.LostFocus
        txtcidade.Text = UCase(Mid(txtcidade.Text, 1, 1)) + Mid(txtcidade.Text, 2, Len(txtcidade.Text))
    End Sub
    Private Sub txtcidade_TextChanged(sender As Object, e As EventArgs) Handles txtcidade.TextChanged

    End Sub
    Private Sub txtcontato_LostFocus(sender As Object, e As EventArgs) Handles txtcontato.LostFocus
        txtcontato.Text = UCase(Mid(txtcontato.Text, 1, 1)) + Mid(txtcontato.Text, 2, Len(txtcontato.Text))
    End Sub
    Private Sub txtcontato_TextChanged(sender As Object, e As EventArgs) Handles txtcontato.TextChanged

    End Sub

    Private Sub txtbairro_LostFocus(sender As Object, e As EventArgs) Handles txtbairro.LostFocus
        txtbairro.Text = UCase(Mid(txtbairro.Text, 1, 1)) + Mid(txtbairro.Text, 2, Len(txtbairro.Text))

    End Sub

    Private Sub txtbairro_TextChanged(sender As Object, e As EventArgs) Handles txtbairro.TextChanged

    End Sub

    Private Sub txtcnpj_LostFocus(sender As Object, e As EventArgs)
        ValidaCNPJ()

    End Sub

    Public Sub ValidaCNPJ()

    End Sub

    Private Sub txtIE_LostFocus(sender As Object, e As EventArgs)

    End Sub

    Private Sub txtIE_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub txtcep_LostFocus(sender As Object, e As EventArgs) Handles txtcep.LostFocus
        CarregaCep()
    End Sub

    Private Sub txtcep_MaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs) Handles txtcep.MaskInputRejected
    End Sub

    Public Sub CarregaCep()

    End Sub

End Class
