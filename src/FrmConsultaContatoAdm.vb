''' <summary>
''' Searches the contacts of the client id in MdiPrincipal.lblIdCliente by the category in
''' cbotservico and the name in txtcliente. The category list comes from CarregaCategoriaContatos on
''' load. CarregaGrig runs BuscaContato on Button1 and again after a successful delete, so the grid
''' keeps the same filter.
''' </summary>
Public Class FrmConsultaContatoAdm

    Private Sub FrmConsultaContatoAdm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim obj As New Configuracoes
        cbotservico.DataSource = obj.CarregaCategoriaContatos(MdiPrincipal.lblIdCliente.Text).TbCategoriaContatos
        cbotservico.DisplayMember = "Categoria"
        cbotservico.ValueMember = "Categoria"
    End Sub

    Public Sub CarregaGrig()
        Dim obj As New Configuracoes
        ' The combo's text is used, so a typed category that is not in the list is passed as well.
        gv.DataSource = obj.BuscaContato(cbotservico.Text, txtcliente.Text, MdiPrincipal.lblIdCliente.Text).TbContato
        gv.Columns(0).Width = 40
        gv.Columns(0).HeaderText = "ID"
        gv.Columns(1).Width = 200
        gv.Columns(1).HeaderText = "Cliente"
        lbltotal.Text = gv.Rows.Count.ToString
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        CarregaGrig()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If MsgBox("Deseja Excluir este item ?", vbYesNo, "Excluir") = vbYes Then
            If gv.CurrentRow Is Nothing Then
                Exit Sub
            End If
            Dim obj As New Configuracoes
            ' The row's column-0 id is the key, and nothing is reloaded when the delete fails.
            If obj.DeletaContato(gv.CurrentRow.Cells(0).Value.ToString) Then
                MsgBox("Cadastro Excluido com Sucesso", vbExclamation, "Excluir")
                CarregaGrig()
            End If
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Dispose()
        Me.Close()
    End Sub
End Class
