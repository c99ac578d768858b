''' <summary>
''' Manages contact categories for the client whose id sits in the main MDI form's label. The add
''' button saves the text box value, and the delete button removes the grid's selected row after a
''' yes/no prompt. Both reload the grid through CarregaGrig on success. CarregaGrig binds the grid,
''' sizes and titles its first two columns and shows the row count.
''' </summary>
Public Class FrmCadastroCategoriaContatos
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim cod_cliente As String
        cod_cliente = MdiPrincipal.lblIdCliente.Text
        Dim obj As New Configuracoes
        Dim categoria As String
        categoria = txttipopagamento.Text
        Dim result As Boolean
        ' A False result only shows a message, so the typed text stays for another try.
        result = obj.cadastrarCATEGORIAContatos(categoria, cod_cliente)
        If result Then
            MsgBox("Cadastrado Realizado com sucesso", vbInformation, "Cadastro")
            CarregaGrig()
            limpa()
        Else
            MsgBox("Arquivo Não Cadastrado com sucesso", vbInformation, "Cadastro")

        End If
    End Sub
    Public Sub limpa()
        txttipopagamento.Text = ""

    End Sub

    Private Sub FrmCadastroCategoriaContatos_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        CarregaGrig()
    End Sub
    Public Sub CarregaGrig()
        Dim obj As New Configuracoes
        Dim cod_cliente As String
        cod_cliente = MdiPrincipal.lblIdCliente.Text
        ' The client id is read again on each load, so the grid follows the client now shown in
        ' the main form.
        gv.DataSource = obj.CarregaCategoriaContatos(cod_cliente).TbCategoriaContatos
        gv.Columns(0).Width = 40
        gv.Columns(0).HeaderText = "ID"
        gv.Columns(1).Width = 250
        gv.Columns(1).HeaderText = "Categoria"
        lbltotal.Text = gv.Rows.Count.ToString
    End Sub
    Public Sub deleta()
        If MsgBox("Deseja Excluir este item ?", vbYesNo, "Excluir") = vbYes Then

            ' The row check comes after the prompt, so with no selection the user confirms and
            ' nothing is deleted.
            If gv.CurrentRow Is Nothing Then
                Exit Sub
            End If

            Dim obj As New Configuracoes
            Dim cod_id As String
            ' Column 0 is the ID column, and its text is the key sent for deletion.
            cod_id = gv.CurrentRow.Cells(0).Value.ToString

            Dim result As Boolean
            result = obj.DeletaCategoriaContatos(cod_id)
            If result Then
                MsgBox("Cadastro Excluido com Sucesso", vbExclamation, "Excluir")
                CarregaGrig()
            End If
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        deleta()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Dispose()
        Me.Close()
    End Sub
End Class
