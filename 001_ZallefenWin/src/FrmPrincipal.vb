' PLACEHOLDER (coordinator): replaced by the real form.
Public Class FrmPrincipal
    Inherits Form
    
End Class
