''' <summary>
''' Declares no members or event handlers of its own.
''' </summary>
Public Class FrmCalendario

End Class
