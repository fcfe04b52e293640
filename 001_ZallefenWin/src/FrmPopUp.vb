' PLACEHOLDER (coordinator): replaced by the real form.
Public Class FrmPopUp
    Inherits Form
    
End Class
