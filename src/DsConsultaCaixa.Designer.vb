<Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class DsConsultaCaixa
    Inherits Global.System.Data.DataSet

    ' Filled by Configuracoes with SELECT *: the columns come from the query.
    Public ReadOnly Property TbCaixa As New Global.System.Data.DataTable("TbCaixa")

    Public Sub New()
        Me.DataSetName = "DsConsultaCaixa"
        Me.Tables.Add(Me.TbCaixa)
    End Sub
End Class
