<Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class DsCategoriaFornecedor
    Inherits Global.System.Data.DataSet

    ' Filled by Configuracoes with SELECT *: the columns come from the query.
    Public ReadOnly Property TbCategoriaFornecedor As New Global.System.Data.DataTable("TbCategoriaFornecedor")

    Public Sub New()
        Me.DataSetName = "DsCategoriaFornecedor"
        Me.Tables.Add(Me.TbCategoriaFornecedor)
    End Sub
End Class
