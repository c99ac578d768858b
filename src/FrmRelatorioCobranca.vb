' Not written yet: an empty form of this name, so that MdiPrincipal compiles.
Public Class FrmRelatorioCobranca
    Inherits System.Windows.Forms.Form
End Class
