<Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class DsPapeldeParede
    Inherits Global.System.Data.DataSet

    ' Filled by Configuracoes with SELECT *: the columns come from the query.
    Public ReadOnly Property TbCor As New Global.System.Data.DataTable("TbCor")

    Public Sub New()
        Me.DataSetName = "DsPapeldeParede"
        Me.Tables.Add(Me.TbCor)
    End Sub
End Class
