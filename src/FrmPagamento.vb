''' <summary>
''' Registers a payment type from one text box. Button1 rejects empty input, then sends the text, a
''' fixed "0" and the key from MdiPrincipal.lblIdCliente to ModuloCadastroTipodePamento. It reports
''' the result and clears the box on success. LostFocus capitalises the first letter before saving.
''' Button2 only hides the form, so the instance and its text remain.
''' </summary>
Public Class FrmPagamento
    Private Sub FrmPagamento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txttipopagamento.Focus()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim CAM = MdiPrincipal.lblIdCliente.Text
        Dim razao As String
        Dim cidade As String
        Dim estado As String
        Dim flag As Boolean
        Dim client = New Configuracoes()

        razao = txttipopagamento.Text
        ' The second argument to the save call is always "0".
        cidade = "0"

        If txttipopagamento.Text = "" Then
            MsgBox("Preencha todos os campos", vbCritical, "Validação de Campos")
        Else

            flag = client.ModuloCadastroTipodePamento(razao, cidade, CAM)

            If flag = True Then
                MsgBox("Cadastrado Realizado com sucesso", vbInformation, "Cadastro")
                apaga()
            Else
                MsgBox("Arquivo Não Cadastrado com sucesso", vbInformation, "Cadastro")
            End If
        End If
    End Sub

    Public Sub apaga()
        txttipopagamento.Text = ""
    End Sub

    Private Sub txtCarencia_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Backspace (character code 8) is let through; any other key that isn't a digit is
        ' swallowed by setting Handled.
        If Asc(e.KeyChar) = 8 Then
            Exit Sub
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txttipopagamento_LostFocus(sender As Object, e As EventArgs) Handles txttipopagamento.LostFocus
        ' Only the first character is upper-cased and the rest is kept as typed, e.g. "cartão"
        ' becomes "Cartão"; empty text stays empty.
        Me.txttipopagamento.Text = UCase(Mid(txttipopagamento.Text, 1, 1)) & Mid(txttipopagamento.Text, 2, Len(txttipopagamento.Text))
    End Sub

    Private Sub txttipopagamento_TextChanged(sender As Object, e As EventArgs) Handles txttipopagamento.TextChanged

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub
End Class
