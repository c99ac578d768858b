''' <summary>
''' Lists one day's agenda entries for the client id in MdiPrincipal.lblIdCliente. CarregaGrig
''' queries CarregaAgenda with the date part of txtdata, and it runs on load, on Button1 and after a
''' successful delete. Moving the grid selection fetches that entry's text by its column-0 id.
''' </summary>
Public Class FrmConsultaAgenda

    Private Sub FrmConsultaAgenda_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CarregaGrig()
    End Sub

    Public Sub CarregaGrig()
        Dim obj As New Configuracoes
        gv.DataSource = obj.CarregaAgenda(txtdata.Value.Date, MdiPrincipal.lblIdCliente.Text).TbAgenda
        gv.Columns(0).Width = 40
        gv.Columns(0).HeaderText = "ID"
        gv.Columns(1).HeaderText = "Data"
        gv.Columns(2).HeaderText = "Categoria"
        gv.Columns(3).Width = 60
        gv.Columns(3).HeaderText = "Hora"
        lbltotal.Text = gv.Rows.Count.ToString
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        CarregaGrig()
    End Sub

    ''' <summary>
    ''' The picked entry's history is shown below the grid.
    ''' </summary>
    Private Sub gv_SelectionChanged(sender As Object, e As EventArgs) Handles gv.SelectionChanged
        ' Cleared first so that no earlier text remains when there is no current row or the lookup
        ' fails.
        txtdescricao.Text = ""
        If gv.CurrentRow Is Nothing Then
            Exit Sub
        End If
        Dim obj As New Configuracoes
        ' CarregaDescricaoAgenda returns success and leaves the text in gdescricaoAgenda on this
        ' same Configuracoes instance, so the field is read from obj right after the call.
        If obj.CarregaDescricaoAgenda(gv.CurrentRow.Cells(0).Value.ToString) Then
            txtdescricao.Text = obj.gdescricaoAgenda
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If MsgBox("Deseja Excluir este item ?", vbYesNo, "Excluir") = vbYes Then
            If gv.CurrentRow Is Nothing Then
                Exit Sub
            End If
            Dim obj As New Configuracoes
            If obj.DeletaAgenda(gv.CurrentRow.Cells(0).Value.ToString) Then
                MsgBox("Cadastro Excluido com Sucesso", vbExclamation, "Excluir")
                CarregaGrig()
            End If
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Dispose()
        Me.Close()
    End Sub
End Class
