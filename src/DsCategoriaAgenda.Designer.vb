<Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class DsCategoriaAgenda
    Inherits Global.System.Data.DataSet

    ' Filled by Configuracoes with SELECT *: the columns come from the query.
    Public ReadOnly Property TbCategoriaAgenda As New Global.System.Data.DataTable("TbCategoriaAgenda")

    Public Sub New()
        Me.DataSetName = "DsCategoriaAgenda"
        Me.Tables.Add(Me.TbCategoriaAgenda)
    End Sub
End Class
