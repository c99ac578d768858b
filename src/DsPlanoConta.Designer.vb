<Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class DsPlanoConta
    Inherits Global.System.Data.DataSet

    ' Filled by Configuracoes with SELECT *: the columns come from the query.
    Public ReadOnly Property TbPlanodeContas As New Global.System.Data.DataTable("TbPlanodeContas")

    Public Sub New()
        Me.DataSetName = "DsPlanoConta"
        Me.Tables.Add(Me.TbPlanodeContas)
    End Sub
End Class
