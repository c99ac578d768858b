<Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class DsTipoServiço
    Inherits Global.System.Data.DataSet

    ' Filled by Configuracoes with SELECT *: the columns come from the query.
    Public ReadOnly Property TbSolberexTipoServico As New Global.System.Data.DataTable("TbSolberexTipoServico")

    Public Sub New()
        Me.DataSetName = "DsTipoServiço"
        Me.Tables.Add(Me.TbSolberexTipoServico)
    End Sub
End Class
