''' <summary>
''' The dim backdrop that FrmPrincipal lays over itself behind the new-version notice
''' (FrmVersionNueva closes it).
''' </summary>
Public Class FrmPopUp

End Class
