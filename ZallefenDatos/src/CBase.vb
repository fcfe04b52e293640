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
            Using cnn As New SQLiteConnection
                cnn.ConnectionString = FaConexion
                cnn.Open()

                Using cmd As New SQLiteCommand
                    cmd.CommandText = strConsulta
                    cmd.Connection = cnn
                    cmd.ExecuteNonQuery()
                    cmd.Dispose()
                End Using
                cnn.Close()
            End Using
            Return True

        Catch ex As Exception
            Return False

        End Try

    End Function
    ''' <summary>
    ''' Same as GrabarEnBase, but against sincro.db opened without a password.
    ''' </summary>
    Public Function GrabarEnSincro(ByVal strConsulta As String) As Boolean
        Try
            Dim FaConexion As String = "Data Source=temp/sincro.db;Version=3;"
            Using cnn As New SQLiteConnection
                cnn.ConnectionString = FaConexion
                cnn.Open()

                Using cmd As New SQLiteCommand
                    cmd.CommandText = strConsulta
                    cmd.Connection = cnn
                    cmd.ExecuteNonQuery()
                    cmd.Dispose()
                End Using
                cnn.Close()
            End Using
            Return True

        Catch ex As Exception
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
            Using cnn As New SQLiteConnection
                cnn.ConnectionString = FaConexion
                cnn.Open()

                Using cmd As New SQLiteCommand
                    ' The date is concatenated as text, so its format follows the current culture.
                    cmd.CommandText = "INSERT INTO REV (FECHA) VALUES ('" & Now.Date & "')"
                    cmd.Connection = cnn
                    cnn.ChangePassword("")
                    cmd.ExecuteNonQuery()
                    cmd.Dispose()
                End Using
                cnn.Close()
            End Using

        Catch ex As Exception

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

    Private Shared xRnd As New Random

    ''' <summary>
    ''' xfPrefijo followed by len random characters, as CCalendario's randomString does: the codes
    ''' of CContactos and CFichas.
    ''' </summary>
    Friend Function randomString(ByVal xfPrefijo As String, ByVal len As Integer) As String
        Dim AB As String = "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ"
        randomString = ""
        For i As Integer = 0 To len - 1
            randomString += Mid$(AB, xRnd.Next(AB.Length) + 1, 1)
        Next
        Return xfPrefijo & randomString
    End Function

    ''' <summary>
    ''' Runs one statement on zallefen.db with xfParam as name/value pairs ("@id", valor, ...);
    ''' Nothing is bound as "". Exceptions reach the caller.
    ''' </summary>
    Friend Function Ejecutar(ByVal xfSql As String, ByVal ParamArray xfParam() As String) As Boolean
        Using xConex As New SQLiteConnection(CadenadeConeccion("usuario"))
            xConex.Open()
            Using xCmd As New SQLiteCommand(xfSql, xConex)
                For i As Integer = 0 To xfParam.Length - 2 Step 2
                    xCmd.Parameters.AddWithValue(xfParam(i), If(xfParam(i + 1), ""))
                Next
                xCmd.ExecuteNonQuery()
            End Using
        End Using
        Return True
    End Function

    ''' <summary>
    ''' Fills a DataSet whose table is xfTabla from zallefen.db, with xfParam bound as in Ejecutar.
    ''' Exceptions reach the caller.
    ''' </summary>
    Friend Function Leer(ByVal xfTabla As String, ByVal xfSql As String, ByVal ParamArray xfParam() As String) As DataSet
        Dim xDs As New DataSet(xfTabla)
        Using xConex As New SQLiteConnection(CadenadeConeccion("usuario"))
            xConex.Open()
            Using xDA As New SQLiteDataAdapter(xfSql, xConex)
                For i As Integer = 0 To xfParam.Length - 2 Step 2
                    xDA.SelectCommand.Parameters.AddWithValue(xfParam(i), If(xfParam(i + 1), ""))
                Next
                xDA.Fill(xDs, xfTabla)
            End Using
        End Using
        Return xDs
    End Function

End Class
