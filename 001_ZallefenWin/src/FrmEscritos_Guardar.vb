' PLACEHOLDER (coordinator): replaced by the real form.
Public Class FrmEscritos_Guardar
    Inherits Form
    Public xCod, xID, xArchivo As String
    Public xMod As Boolean
    Public Sub Guardar()
    End Sub
End Class
