<Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class DsLogradouro
    Inherits Global.System.Data.DataSet

    ' Filled by Configuracoes with SELECT *: the columns come from the query.
    Public ReadOnly Property tbTipoLogradouro As New Global.System.Data.DataTable("tbTipoLogradouro")

    Public Sub New()
        Me.DataSetName = "DsLogradouro"
        Me.Tables.Add(Me.tbTipoLogradouro)
    End Sub
End Class
