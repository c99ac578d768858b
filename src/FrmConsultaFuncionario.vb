''' <summary>
''' Shows the employee list from CarregaListaFuncionarios once on load, with no filter or client id,
''' labelling columns 0 and 3 and counting rows in lbltotal.
''' </summary>
Public Class FrmConsultaFuncionario

    Private Sub FrmConsultaFuncionario_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim obj As New Configuracoes
        gv.DataSource = obj.CarregaListaFuncionarios().TbFuncionario
        gv.Columns(0).Width = 40
        gv.Columns(0).HeaderText = "ID"
        gv.Columns(3).Width = 250
        gv.Columns(3).HeaderText = "Funcionário"
        lbltotal.Text = gv.Rows.Count.ToString
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Dispose()
        Me.Close()
    End Sub
End Class
