<Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class DsChequeEmitidos
    Inherits Global.System.Data.DataSet

    ' Filled by Configuracoes with SELECT *: the columns come from the query.
    Public ReadOnly Property TbChequeEmitidos As New Global.System.Data.DataTable("TbChequeEmitidos")

    Public Sub New()
        Me.DataSetName = "DsChequeEmitidos"
        Me.Tables.Add(Me.TbChequeEmitidos)
    End Sub
End Class
