<Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class DsReceberResumido
    Inherits Global.System.Data.DataSet

    ' Filled by Configuracoes with SELECT *: the columns come from the query.
    Public ReadOnly Property TbReceber As New Global.System.Data.DataTable("TbReceber")

    Public Sub New()
        Me.DataSetName = "DsReceberResumido"
        Me.Tables.Add(Me.TbReceber)
    End Sub
End Class
