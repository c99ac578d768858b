<Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class DsUF
    Inherits Global.System.Data.DataSet

    ' Filled by Configuracoes with SELECT *: the columns come from the query.
    Public ReadOnly Property TbUf As New Global.System.Data.DataTable("TbUf")

    Public Sub New()
        Me.DataSetName = "DsUF"
        Me.Tables.Add(Me.TbUf)
    End Sub
End Class
