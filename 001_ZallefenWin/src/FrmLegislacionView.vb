' PLACEHOLDER (coordinator): replaced by the real form.
Public Class FrmLegislacionView
    Inherits Form
    Public Sub Cargar()
    End Sub
End Class
