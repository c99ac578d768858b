<Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class DsTarefasPendetes
    Inherits Global.System.Data.DataSet

    ' Filled by Configuracoes with SELECT *: the columns come from the query.
    Public ReadOnly Property TbChatTarefa As New Global.System.Data.DataTable("TbChatTarefa")

    Public Sub New()
        Me.DataSetName = "DsTarefasPendetes"
        Me.Tables.Add(Me.TbChatTarefa)
    End Sub
End Class
