<Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class DsEmailResponsavel
    Inherits Global.System.Data.DataSet

    ' Filled by Configuracoes with SELECT *: the columns come from the query.
    Public ReadOnly Property TbContatosEmail As New Global.System.Data.DataTable("TbContatosEmail")

    Public Sub New()
        Me.DataSetName = "DsEmailResponsavel"
        Me.Tables.Add(Me.TbContatosEmail)
    End Sub
End Class
