<Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class DsBuscaSaldoReceber
    Inherits Global.System.Data.DataSet

    ' Filled by Configuracoes.BuscaSaldoReceber; MdiPrincipal binds lblReceber to TbReceber.Valor.
    Public ReadOnly Property TbReceber As New Global.System.Data.DataTable("TbReceber")

    Public Sub New()
        Me.DataSetName = "DsBuscaSaldoReceber"
        Me.Tables.Add(Me.TbReceber)
        Me.TbReceber.Columns.Add("Valor", GetType(Decimal))
    End Sub
End Class

Namespace DsBuscaSaldoReceberTableAdapters
    <Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
    Partial Public Class TbReceberTableAdapter
        Inherits Global.System.ComponentModel.Component

        Public Property ClearBeforeFill As Boolean
    End Class
End Namespace
