''' <summary>
''' Windows Forms form class whose two event handlers have empty bodies, adding no behavior of their
''' own.
''' </summary>
Public Class FrmConsultaCNPJ

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)

    End Sub

    Private Sub FrmConsultaCNPJ_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
