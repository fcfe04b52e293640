''' <summary>
''' Opens an address in the browser or the mail client. Mono's Process.Start does not hand an
''' address to the desktop's opener, so there it goes to xdg-open directly.
''' </summary>
Module Navegador
    Sub Abrir(ByVal xfDireccion As String)
        Try
            Process.Start(xfDireccion)
        Catch ex As System.ComponentModel.Win32Exception
            Process.Start("xdg-open", """" & xfDireccion & """")
        End Try
    End Sub
End Module
