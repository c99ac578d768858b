<Global.System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class DsBalancete
    Inherits Global.System.Data.DataSet

    ' Filled by Configuracoes with SELECT *: the columns come from the query.
    Public ReadOnly Property TbOnlineBalancete As New TbOnlineBalanceteDataTable

    Public Sub New()
        Me.DataSetName = "DsBalancete"
        Me.Tables.Add(Me.TbOnlineBalancete)
    End Sub

    Partial Public Class TbOnlineBalanceteDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            Me.TableName = "TbOnlineBalancete"
        End Sub
    End Class
End Class
