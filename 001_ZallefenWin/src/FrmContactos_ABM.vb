' PLACEHOLDER (coordinator): replaced by the real form.
Public Class FrmContactos_ABM
    Inherits Form
    Public xID As String
    Public xMod As Boolean
End Class
