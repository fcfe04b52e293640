Imports System.IO

Public Class CConvenios
    ''' <summary>
    ''' Makes the convenios folder when missing, as CModelos.VerificarDirectorioModelos does for its own.
    ''' </summary>
    Public Sub VerificarDirectorioConvenios()
        If Not Directory.Exists("convenios") Then
            FileIO.FileSystem.CreateDirectory("convenios")
        End If
    End Sub
End Class
