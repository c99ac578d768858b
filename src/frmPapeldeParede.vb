''' <summary>
''' Lets the user choose a wallpaper colour: Load fills cboCor from the TbCor table given by
''' Configuracoes.CarregaCorPapeldeParede, with both the shown text and the value taken from its Cor
''' column, and the button saves the chosen text for the firm id in MdiPrincipal.lblIdCliente.
''' </summary>
Public Class frmPapeldeParede
    Dim cr As New Configuracoes

    Private Sub frmPapeldeParede_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cboCor.DataSource = cr.CarregaCorPapeldeParede().TbCor
        cboCor.DisplayMember = "Cor"
        cboCor.ValueMember = "Cor"
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The colour is kept in the firm's tbPainel row; CarregaFundo reads it back from there.
        If CBool(cr.AlterarCor(MdiPrincipal.lblIdCliente.Text, cboCor.Text)) = True Then
            MdiPrincipal.CarregaFundo()
            ' The message and the CarregaFundo call happen only when AlterarCor reports success;
            ' otherwise nothing is shown.
            MsgBox("Cor alterada com Sucesso!", MsgBoxStyle.Exclamation, "Papel de Parede")
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dispose()
        Me.Close()
    End Sub
End Class
