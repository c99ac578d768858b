' Not written yet: an empty form of this name, so that MdiPrincipal compiles.
Public Class FrmExtratoPagamentos
    Inherits System.Windows.Forms.Form
End Class
