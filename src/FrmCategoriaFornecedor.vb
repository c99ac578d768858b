''' <summary>
''' Registers supplier categories for the client id in MdiPrincipal.lblIdCliente through
''' Configuracoes.CadastraFornecedor. It lists them with CategoriaFornecedor in a grid that
''' CarregaGrig refreshes on load and after each successful insert.
''' </summary>
Public Class FrmCategoriaFornecedor
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim obj As New Configuracoes
        If obj.CadastraFornecedor(txtcategoria.Text, MdiPrincipal.lblIdCliente.Text) Then
            MsgBox("Cadastrado Realizado com sucesso", vbInformation, "Cadastro")
            CarregaGrig()
            ' Cleared only on success, so a rejected category stays in the box for another try.
            txtcategoria.Text = ""
        Else
            MsgBox("Arquivo Não Cadastrado com sucesso", vbInformation, "Cadastro")
        End If
    End Sub

    Private Sub FrmCategoriaFornecedor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CarregaGrig()
    End Sub

    Public Sub CarregaGrig()
        Dim obj As New Configuracoes
        gv.DataSource = obj.CategoriaFornecedor(MdiPrincipal.lblIdCliente.Text).TbCategoriaFornecedor
        gv.Columns(0).Width = 40
        gv.Columns(0).HeaderText = "ID"
        gv.Columns(1).Width = 250
        gv.Columns(1).HeaderText = "Categoria"
        lbltotal.Text = gv.Rows.Count.ToString
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Dispose()
        Me.Close()
    End Sub
End Class
