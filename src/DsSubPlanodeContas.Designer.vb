<Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class DsSubPlanodeContas
    Inherits Global.System.Data.DataSet

    ' Filled by Configuracoes with SELECT *: the columns come from the query.
    Public ReadOnly Property TbSubPlanodeContas As New Global.System.Data.DataTable("TbSubPlanodeContas")

    Public Sub New()
        Me.DataSetName = "DsSubPlanodeContas"
        Me.Tables.Add(Me.TbSubPlanodeContas)
    End Sub
End Class
