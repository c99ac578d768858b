Public Class FrmAdicionaHistoricoTarefa

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        Dim sResp As String = frmConsultaTarefasPendentes.cboResp.Text
        'atualização manda por email par ao solicitante e reponsavel
        Dim d, h As String
        ' Date and time follow the current culture. An empty note still gets a stamped entry.
        d = FormatDateTime(Now, DateFormat.LongDate)
        h = FormatDateTime(Now, DateFormat.ShortTime)
        'Atualizar descrição da solicitação
        frmConsultaTarefasPendentes.txtDescricao.Text = frmConsultaTarefasPendentes.txtDescricao.Text & vbCrLf & vbCrLf &
            txtDescricao.Text & vbCrLf & vbCrLf & " Registrado " & d & " -- " & h & " --  Analista: " & sResp & vbCrLf &
            "______________________________________________________ " & vbCrLf & vbCrLf
        ' Appends the note to the task form's description before the status update and e-mails, so
        ' both see the new history text.
        ' The solved notice goes before the update: its reload lists pending tasks only, so the solved
        ' one leaves the fields the notice reads.
        If frmConsultaTarefasPendentes.cboStatus.Text = "Solucionado" Then
            frmConsultaTarefasPendentes.disparaEmaiSolucionado()
        End If
        frmConsultaTarefasPendentes.atualizaStatus()
        ' Exact, case-sensitive status text match. Any other status sends no e-mail.
        If frmConsultaTarefasPendentes.cboStatus.Text = "Pendente" Then
            If frmConsultaTarefasPendentes.CheckBox1.Checked = True Then
                frmConsultaTarefasPendentes.disparaEmaiPendete()
            End If
        End If
        Me.Dispose()
        Me.Close()

    End Sub

End Class
