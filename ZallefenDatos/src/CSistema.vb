''' <summary>
''' Asks the version_actual web method for the current "windows" version of a module and returns
''' True only when that number is greater than xfVersion; any failure, including a non-numeric
''' reply, returns False.
''' </summary>
Public Class CSistema
    Dim xServicio As ZallefenDatos.net.zallefen.www1.wsfojas = New ZallefenDatos.net.zallefen.www1.wsfojas
    Dim xVersion As String

    Public Function Sistema(ByVal xfModulo As String, ByVal xfVersion As Double) As Boolean

        Try

            Dim xVerActual As String = "1"

            xVerActual = xServicio.version_actual("windows", xfModulo)

            If (CDbl(xVerActual) > xfVersion) Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception

            Return False

        End Try

    End Function

End Class
