<Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class DsAgenda
    Inherits Global.System.Data.DataSet

    ' Filled by Configuracoes with SELECT *: the columns come from the query.
    Public ReadOnly Property TbAgenda As New Global.System.Data.DataTable("TbAgenda")

    Public Sub New()
        Me.DataSetName = "DsAgenda"
        Me.Tables.Add(Me.TbAgenda)
    End Sub
End Class
