<Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class DsSmsMensagemPronta
    Inherits Global.System.Data.DataSet

    ' Filled by Configuracoes with SELECT *: the columns come from the query.
    Public ReadOnly Property TbMensagemPronta As New Global.System.Data.DataTable("TbMensagemPronta")

    Public Sub New()
        Me.DataSetName = "DsSmsMensagemPronta"
        Me.Tables.Add(Me.TbMensagemPronta)
    End Sub
End Class
