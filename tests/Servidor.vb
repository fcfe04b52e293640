Imports System.IO
Imports System.Net.Sockets

''' <summary>
''' Starts and stops the stand-in server (stubs/Servidor) that the sign-in, the version check and
''' the updater reach on 127.0.0.1 (ports 80 and 443).
''' </summary>
Public Module Servidor
    Private xProceso As Process

    Public Function Responde() As Boolean
        Try
            Using xCliente As New TcpClient("127.0.0.1", 80)
                Return True
            End Using
        Catch ex As SocketException
            Return False
        End Try
    End Function

    Public Sub Iniciar()
        If Responde() Then Return
        Dim xExe As String = Path.GetFullPath(Path.Combine(Application.StartupPath, "../../stubs/Servidor/bin/Servidor.exe"))
        xProceso = Process.Start(New ProcessStartInfo("mono", """" & xExe & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' The run's end stops it too.
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() If xProceso IsNot Nothing Then xProceso.Kill()
        ' Its own line says when it listens: a connection made while Mono's HttpListener is still
        ' starting can end the server (EndPointListener accepts before its connection table exists).
        Dim xLinea As String
        Do
            xLinea = xProceso.StandardOutput.ReadLine()
            If xLinea Is Nothing Then Throw New InvalidOperationException("The server ended before listening.")
        Loop Until xLinea.StartsWith("Servidor escuchando")
    End Sub

    ''' <summary>Stops the server that Iniciar started.</summary>
    Public Sub Detener()
        If xProceso Is Nothing Then Throw New InvalidOperationException("The server was not started by the tests.")
        xProceso.Kill()
        xProceso.WaitForExit()
        xProceso = Nothing
    End Sub
End Module
