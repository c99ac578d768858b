<Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class DsSetorFuncionario
    Inherits Global.System.Data.DataSet

    ' Filled by Configuracoes with SELECT *: the columns come from the query.
    Public ReadOnly Property TbSetorFuncionario As New Global.System.Data.DataTable("TbSetorFuncionario")

    Public Sub New()
        Me.DataSetName = "DsSetorFuncionario"
        Me.Tables.Add(Me.TbSetorFuncionario)
    End Sub
End Class
