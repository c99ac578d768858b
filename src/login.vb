Public Class login
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim objConf As New Configuracoes

        If objConf.LocalizarLogin(txtlogin.Text, txtsenha.Text) = True Then
            ' BuscaEmpresa loads the firm whose id scopes every query (lblIdCliente) and whose
            ' name goes on payables and e-mails. MdiPrincipal reads this form at Load, so it is
            ' hidden, not closed.
            objConf.BuscaEmpresa(txtlogin.Text, txtsenha.Text)
            MdiPrincipal.lblIdCliente.Text = objConf.gIdClienteEmpresa
            MdiPrincipal.lblNomeEmpresa.Text = objConf.gNomeEmpresa
            lblnivel.Text = objConf.gnivel
            Me.Hide()
            AddHandler MdiPrincipal.FormClosed, AddressOf MdiPrincipal_FormClosed
            MdiPrincipal.Show()
            MdiPrincipal.PermissaoAcesso()
        Else
            MsgBox("Login ou senha inválidos", MsgBoxStyle.Critical, "Login")
            txtsenha.Text = ""
            txtsenha.Focus()
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub MdiPrincipal_FormClosed(sender As Object, e As FormClosedEventArgs)
        Me.Close()
    End Sub
End Class
