''' <summary>
''' Searches suppliers. On load the category combo is filled for the client id in
''' MdiPrincipal.lblIdCliente, and the grid gets BuscaFornecedor, which takes no client id. Button1
''' narrows the list by name, category text and client id. Both paths feed CarregaGrig. A successful
''' delete refreshes by clicking Button1, so afterwards the grid shows the filtered search, not the
''' load list.
''' </summary>
Public Class FrmConsultaFornecedor

    Private Sub FrmConsultaFornecedor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim cfg As New Configuracoes
        With cboCategoria
            .DataSource = cfg.CategoriaFornecedor(MdiPrincipal.lblIdCliente.Text).TbCategoriaFornecedor
            ' The category is shown and passed by its name text.
            .ValueMember = "categoriaFornecedor"
            .DisplayMember = "categoriaFornecedor"
        End With
        CarregaGrig(cfg.BuscaFornecedor())
    End Sub

    Public Sub CarregaGrig(ds As DsFornecedores)
        gv.DataSource = ds.TbFornecedor
        gv.Columns(0).Width = 40
        gv.Columns(0).HeaderText = "ID"
        gv.Columns(1).Width = 200
        gv.Columns(1).HeaderText = "Fornecedor"
        lbltotal.Text = gv.Rows.Count.ToString
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim cfg As New Configuracoes
        CarregaGrig(cfg.BuscaFornecedorPorNome(txtnome.Text, cboCategoria.Text, MdiPrincipal.lblIdCliente.Text))
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If MsgBox("Deseja Excluir este item ?", vbYesNo, "Excluir") = vbYes Then
            If gv.CurrentRow Is Nothing Then
                Exit Sub
            End If
            Dim cfg As New Configuracoes
            If cfg.DeletaFornecedor(gv.CurrentRow.Cells(0).Value.ToString) Then
                MsgBox("Cadastro Excluido com Sucesso", vbExclamation, "Excluir")
                Button1.PerformClick()
            End If
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Dispose()
        Me.Close()
    End Sub
End Class
