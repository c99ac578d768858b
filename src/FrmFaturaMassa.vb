''' <summary>
''' On load, fills the grid with the TbCliente data fetched for the client id shown on the main MDI
''' form.
''' </summary>
Public Class FrmFaturaMassa
    Dim cr As New Configuracoes
    Private Sub FrmFaturaMassa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        carregagv()
    End Sub
    Sub carregagv()
        Dim idcli As String = My.Forms.MdiPrincipal.lblIdCliente.Text

        gvCliente.DataSource = cr.BuscaCliente(idcli).TbCliente
        ' Hides columns by position, so this relies on the column order of TbCliente.
        gvCliente.Columns(1).Visible = False
        gvCliente.Columns(2).Visible = False
        gvCliente.Columns(3).Visible = False

    End Sub
End Class
