<Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class BuscaSaldoPagar
    Inherits Global.System.Data.DataSet

    ' MdiPrincipal binds lblPagar to TbContasPagar.ValorPagar.
    Public Sub New()
        Me.DataSetName = "BuscaSaldoPagar"
        Me.Tables.Add("TbContasPagar").Columns.Add("ValorPagar", GetType(Decimal))
    End Sub
End Class

Namespace BuscaSaldoPagarTableAdapters
    <Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
    Partial Public Class TbContasPagarTableAdapter
        Inherits Global.System.ComponentModel.Component

        Public Property ClearBeforeFill As Boolean
    End Class
End Namespace
