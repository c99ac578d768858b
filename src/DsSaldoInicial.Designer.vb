<Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class DsSaldoInicial
    Inherits Global.System.Data.DataSet

    ' Filled by Configuracoes with SELECT *: the columns come from the query.
    Public ReadOnly Property TbOnlineSaldoInicial As New Global.System.Data.DataTable("TbOnlineSaldoInicial")

    Public Sub New()
        Me.DataSetName = "DsSaldoInicial"
        Me.Tables.Add(Me.TbOnlineSaldoInicial)
    End Sub
End Class
