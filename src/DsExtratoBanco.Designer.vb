<Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class DsExtratoBanco
    Inherits Global.System.Data.DataSet

    ' Filled by Configuracoes with SELECT *: the columns come from the query.
    Public ReadOnly Property TbExtratoBanco As New Global.System.Data.DataTable("TbExtratoBanco")

    Public Sub New()
        Me.DataSetName = "DsExtratoBanco"
        Me.Tables.Add(Me.TbExtratoBanco)
    End Sub
End Class
