''' <summary>
''' Button1 and Button2 pass backup and restore entirely to MdiPrincipal's FazerBackup and
''' RestaurarBackup.
''' </summary>
Public Class FrmBackup

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        MdiPrincipal.FazerBackup()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        MdiPrincipal.RestaurarBackup()
    End Sub
End Class
