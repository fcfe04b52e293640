''' <summary>
''' Declares the public class FrmCalculadora, which defines no members or behavior here.
''' </summary>
Public Class FrmCalculadora

End Class
