<Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class DsTipoPagamento
    Inherits Global.System.Data.DataSet

    ' Filled by Configuracoes with SELECT *: the columns come from the query.
    Public ReadOnly Property TbPagamento As New Global.System.Data.DataTable("TbPagamento")

    Public Sub New()
        Me.DataSetName = "DsTipoPagamento"
        Me.Tables.Add(Me.TbPagamento)
    End Sub
End Class
