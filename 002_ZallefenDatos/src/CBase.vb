Imports System.Data.SqlClient
Imports System.Data.SQLite
''' <summary>
''' Runs statements against the local SQLite files. The paths are relative, so they resolve from the
''' process's current directory.
''' </summary>
Public Class CBase

    ''' <summary>
    ''' Runs one statement on zallefen.db. Any error returns False and its message is dropped. The
    ''' connection string must match CadenadeConeccion("usuario").
    ''' </summary>
    Public Function GrabarEnBase(ByVal strConsulta As String) As Boolean
        Try
            Dim FaConexion As String = "Data Source=bases/zallefen.db;Version=3; Password=DB_PASSWORD_PLACEHOLDER;"
            Dim cnn As New SQLiteConnection
            cnn.ConnectionString = FaConexion
            cnn.Open()

            Dim cmd As New SQLiteCommand
            cmd.CommandText = strConsulta
            cmd.Connection = cnn
            cmd.ExecuteNonQuery()
            cmd.Dispose()
            cnn.Close()
            Return True

        Catch ex As Exception
            Dim str As String = ex.Message
            Return False

        End Try

    End Function
    ''' <summary>
    ''' Same as GrabarEnBase, but against sincro.db opened without a password.
    ''' </summary>
    Public Function GrabarEnSincro(ByVal strConsulta As String) As Boolean
        Try
            Dim FaConexion As String = "Data Source=temp/sincro.db;Version=3;"
            Dim cnn As New SQLiteConnection
            cnn.ConnectionString = FaConexion
            cnn.Open()

            Dim cmd As New SQLiteCommand
            cmd.CommandText = strConsulta
            cmd.Connection = cnn
            cmd.ExecuteNonQuery()
            cmd.Dispose()
            cnn.Close()
            Return True

        Catch ex As Exception
            Dim str As String = ex.Message
            Return False

        End Try

    End Function
    Public Function SincroPrep(ByVal xfTxt As String)
        QuitarPassword()

    End Function
    ''' <summary>
    ''' Opens sincro.db with the password and then clears it, so later opens use the plain string
    ''' from GrabarEnSincro. Errors are ignored.
    ''' </summary>
    Private Function QuitarPassword()
        Try
            Dim FaConexion As String = "Data Source=temp/sincro.db;Version=3;"
            FaConexion = FaConexion & "Password=DB_PASSWORD_PLACEHOLDER;"
            Dim cnn As New SQLiteConnection
            cnn.ConnectionString = FaConexion
            cnn.Open()

            Dim cmd As New SQLiteCommand
            ' The date is concatenated as text, so its format follows the current culture.
            cmd.CommandText = "INSERT INTO REV (FECHA) VALUES ('" & Now.Date & "')"
            cmd.Connection = cnn
            cnn.ChangePassword("")
            cmd.ExecuteNonQuery()
            cmd.Dispose()
            cnn.Close()

        Catch ex As Exception
            Dim str As String = ex.Message

        End Try

    End Function
    'DevuelveCadena de Coneccion
    Public Function CadenadeConeccion(ByVal xfTipo As String) As String

        ' A key other than these four returns Nothing.
        If xfTipo = "usuario" Then
            Return "Data Source=bases/zallefen.db;Version=3; Password=DB_PASSWORD_PLACEHOLDER;"

        ElseIf xfTipo = "leyes" Then
            Return "Data Source=bases/info.db;Version=3;"

        ElseIf xfTipo = "modcct" Then
            Return "Data Source=bases/modcct.db;Version=3;"

        ElseIf xfTipo = "sincro" Then
            Return "Data Source=temp/sincro.db;Version=3;"

        End If

    End Function

End Class
