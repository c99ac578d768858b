<Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class DsFornecedores
    Inherits Global.System.Data.DataSet

    ' Filled by Configuracoes with SELECT *: the columns come from the query.
    Public ReadOnly Property TbFornecedor As New Global.System.Data.DataTable("TbFornecedor")

    Public Sub New()
        Me.DataSetName = "DsFornecedores"
        Me.Tables.Add(Me.TbFornecedor)
    End Sub
End Class
