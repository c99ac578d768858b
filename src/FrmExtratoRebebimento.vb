' Not written yet: an empty form of this name, so that MdiPrincipal compiles.
Public Class FrmExtratoRebebimento
    Inherits System.Windows.Forms.Form
End Class
