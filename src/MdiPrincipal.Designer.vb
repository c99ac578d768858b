Partial Class MdiPrincipal
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public WithEvents Backup As System.Windows.Forms.MenuItem = New System.Windows.Forms.MenuItem("Backup")
    Public WithEvents sai_app As System.Windows.Forms.MenuItem = New System.Windows.Forms.MenuItem("Sair")
    Public menu_contexto As New System.Windows.Forms.ContextMenu

End Class
