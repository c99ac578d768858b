' Not written yet: an empty form of this name, so that MdiPrincipal compiles.
Public Class FrmCadastraCategoriaAgenda
    Inherits System.Windows.Forms.Form
End Class
