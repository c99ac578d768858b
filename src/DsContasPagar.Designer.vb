<Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class DsContasPagar
    Inherits Global.System.Data.DataSet

    ' Filled by Configuracoes with SELECT *: the columns come from the query.
    Public ReadOnly Property TbContasPagar As New Global.System.Data.DataTable("TbContasPagar")

    Public Sub New()
        Me.DataSetName = "DsContasPagar"
        Me.Tables.Add(Me.TbContasPagar)
    End Sub
End Class
