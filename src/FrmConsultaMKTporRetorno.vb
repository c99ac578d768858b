''' <summary>
''' Browses marketing records through one Configuracoes instance, cr, kept for the form's lifetime.
''' Every query ends in carregagv, which binds TbMkt and updates the count: the full list on load
''' and on Button5, the return date on Button1 and the client name on Button3. A successful delete
''' of the column-0 id reloads the full list and drops any active filter.
''' </summary>
Public Class FrmConsultaMKTporRetorno
    Dim cr As New Configuracoes

    Private Sub FrmConsultaMKTporRetorno_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        carregagv(cr.BuscaMKT())
    End Sub

    Sub carregagv(ByVal ds As DsMkt)
        gv.DataSource = ds.TbMkt
        lbltotal.Text = gv.Rows.Count.ToString
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The picker's short text, the format FrmCadastraMKT stores DataRetorno in.
        carregagv(cr.BuscaMKTporRetorno(data1.Text))
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' On this form only the client search is limited by the client id in
        ' MdiPrincipal.lblIdCliente; the other queries take none.
        carregagv(cr.BuscaMKTporCliente(txtCliente.Text, MdiPrincipal.lblIdCliente.Text))
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        carregagv(cr.BuscaMKT())
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If MsgBox("Deseja Excluir este item ?", MsgBoxStyle.YesNo, "Excluir") = MsgBoxResult.Yes Then
            If gv.CurrentRow Is Nothing Then Exit Sub
            Dim idmkt As String = gv.CurrentRow.Cells(0).Value.ToString
            If cr.Deletamkt(idmkt) = True Then
                MsgBox("Cadastro Excluido com Sucesso", MsgBoxStyle.Exclamation, "Excluir")
                carregagv(cr.BuscaMKT())
            End If
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dispose()
        Me.Close()
    End Sub
End Class
