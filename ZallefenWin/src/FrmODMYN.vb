' Loads a fixed support-site page into the embedded WebKit browser when the form opens.
Imports WebKit
Public Class FrmODMYN


    Private Sub FrmODMYN_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WebKitBrowser1.Navigate("http://www.sitio-soporte.example/odmyn/index.php")
    End Sub

End Class
