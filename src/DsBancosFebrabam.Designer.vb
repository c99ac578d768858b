<Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class DsBancosFebrabam
    Inherits Global.System.Data.DataSet

    ' Filled by Configuracoes with SELECT *: the columns come from the query.
    Public ReadOnly Property TbRelacaoBancosNacional As New Global.System.Data.DataTable("TbRelacaoBancosNacional")

    Public Sub New()
        Me.DataSetName = "DsBancosFebrabam"
        Me.Tables.Add(Me.TbRelacaoBancosNacional)
    End Sub
End Class
