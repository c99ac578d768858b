<Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class DsCategoriaContatos
    Inherits Global.System.Data.DataSet

    ' Filled by Configuracoes with SELECT *: the columns come from the query.
    Public ReadOnly Property TbCategoriaContatos As New Global.System.Data.DataTable("TbCategoriaContatos")

    Public Sub New()
        Me.DataSetName = "DsCategoriaContatos"
        Me.Tables.Add(Me.TbCategoriaContatos)
    End Sub
End Class
