' PLACEHOLDER (coordinator): replaced by the real form.
Public Class FrmFichas_ABM
    Inherits Form
    Public Sub ActualizarPersonas()
    End Sub
    Public Sub ActualizarRenglones()
    End Sub
End Class
