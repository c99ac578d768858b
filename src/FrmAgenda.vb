''' <summary>
''' Records an agenda entry for the client id held in MdiPrincipal.lblIdCliente. The load fills the
''' category list, and Button1 sends the date, category, hour and history to
''' Configuracoes.cadastrarAgenda. On success only hour and history are cleared, so the next entry
''' keeps the same date and category.
''' </summary>
Public Class FrmAgenda

    Private Sub FrmAgenda_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim obj As New Configuracoes
        cbocategoria.DataSource = obj.CarregaCategoriaAgenda(MdiPrincipal.lblIdCliente.Text).TbCategoriaAgenda
        cbocategoria.DisplayMember = "Categoria"
        ' Display and value are both the category name, and cadastrarAgenda receives
        ' cbocategoria.Text, so the entry stores the name.
        cbocategoria.ValueMember = "Categoria"
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim obj As New Configuracoes
        ' Only the day is kept: FrmConsultaAgenda looks the entries up by the day alone.
        If obj.cadastrarAgenda(txtdata.Value.Date, cbocategoria.Text, txthora.Text, txthistorico.Text, MdiPrincipal.lblIdCliente.Text) Then
            MsgBox("Cadastrado Realizado com sucesso", MsgBoxStyle.Information, "Cadastro")
            txthora.Text = ""
            txthistorico.Text = ""
        Else
            MsgBox("Arquivo Não Cadastrado com sucesso", MsgBoxStyle.Information, "Cadastro")
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Dispose()
        Me.Close()
    End Sub
End Class
