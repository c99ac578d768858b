<Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class DsCategoriaTarefa
    Inherits Global.System.Data.DataSet

    ' Filled by Configuracoes with SELECT *: the columns come from the query.
    Public ReadOnly Property TbChatCategoriaTarefa As New Global.System.Data.DataTable("TbChatCategoriaTarefa")

    Public Sub New()
        Me.DataSetName = "DsCategoriaTarefa"
        Me.Tables.Add(Me.TbChatCategoriaTarefa)
    End Sub
End Class
