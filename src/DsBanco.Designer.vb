<Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class DsBanco
    Inherits Global.System.Data.DataSet

    ' Filled by Configuracoes with SELECT *: the columns come from the query.
    Public ReadOnly Property TbBanco As New Global.System.Data.DataTable("TbBanco")

    Public Sub New()
        Me.DataSetName = "DsBanco"
        Me.Tables.Add(Me.TbBanco)
    End Sub
End Class
