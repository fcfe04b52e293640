Imports System.Data.SqlClient
Imports System.Data.Odbc
Imports System.Data.SQLite


''' <summary>
''' Checks a login against the remote web service and keeps one local record of the accepted user in
''' the rev table of the "usuario" database; when the service call throws, Login falls back to that
''' record with a limited count of offline entries.
''' </summary>
Public Class CLogin
    ''' <summary>
    ''' Proxy built once in the constructor; every Login call on this instance goes through it.
    ''' </summary>
    Private xServicio As net.zallefen.www1.wsfojas
    ''' <summary>
    ''' The ID text taken from the service's last accepted reply; ActualizarUsuario stores it in
    ''' rev.tgen.
    ''' </summary>
    Private xUserID As String

    Public Sub New()
        xServicio = New net.zallefen.www1.wsfojas
    End Sub

    ''' <summary>
    ''' Online, a reply starting with "SI" accepts the user and anything else rejects. Any exception
    ''' in the Try lands in the Catch, which accepts only a user already stored in rev whose
    ''' encrypted password matches and whose recorded uses are below 5.
    ''' </summary>
    Public Function Login(ByVal xfUser As String, ByVal xfPass As String) As Boolean
        Dim xRes As String
        Try
            ' Blocks until the service answers or throws; a throw sends control straight to the
            ' offline checks in the Catch.
            xRes = xServicio.login_zallefen_id(xfUser, xfPass, "windows", "181")
            If Mid$(xRes, 1, 2) = "SI" Then
                ' The first three characters are skipped, so a reply of "SI 42" leaves xUserID as
                ' "42".
                xUserID = Mid$(xRes, 4)
                ' While rev still holds the fixed user name PrimerLogin looks for, any account the
                ' service accepts is written over row 1, which binds the machine to it; later
                ' logins must then pass VerificarUsuario.
                If PrimerLogin() = True Then
                    ActualizarUsuario(xfUser, xfPass, xUserID)
                    Return True
                End If
                ' A later login must name the stored user; ActualizarUsuario then refreshes
                ' password, ID and date and puts usos back to 1, restarting the offline allowance.
                If VerificarUsuario(xfUser) = True Then
                    ActualizarUsuario(xfUser, xfPass, xUserID)
                    Return True
                Else
                    MsgBox("Usuario no autorizado para este equipo.", MsgBoxStyle.Critical, "Zallefen")
                    Return False
                End If
            Else
                MsgBox("Usuario o Contraseña Incorrecto." & vbCrLf & "Verifiquelos y vuelva a intentar.", MsgBoxStyle.Critical + MsgBoxStyle.OkCancel, "Zallefen")
                Return False
            End If
        Catch ex As Exception
            ' With no account stored there is no password to compare offline, so the first login
            ' always needs the service.
            If PrimerLogin() = True Then
                MsgBox("Error de conexion, por favor verifique que este conectado a internet." & vbCrLf & "(Detalle: " & ex.Message & ")", MsgBoxStyle.Critical, "Zallefen")
                Return False
            End If
            If VerificarUsuario(xfUser) Then
                If revisarOffLine(xfUser, xfPass) Then
                    ' Offline count trace: an online login leaves usos at 1; offline entries see
                    ' 1, 2, 3 and 4 (each below 5) and raise it to 5, so the fifth offline attempt
                    ' is refused until an online login resets it.
                    If VerificoUsos() Then
                        ActualizarUsos()
                        Return True
                    Else
                        MsgBox("Ha ingresado 5 o mas veces sin conexion" & vbCrLf & "Por razones de seguridad debera estar conectado a internet para volver a acceder a Zallefen.", MsgBoxStyle.Critical, "Zallefen")
                        Return False
                    End If
                Else
                    MsgBox("Usuario o Contraseña Incorrecto." & vbCrLf & "Verifiquelos y vuelva a intentar.", MsgBoxStyle.Critical + MsgBoxStyle.OkCancel, "Zallefen")
                    Return False
                End If
            Else
                MsgBox("Usuario no autorizado para este equipo.", MsgBoxStyle.Critical, "Zallefen")
                Return False
            End If
        End Try
    End Function


    ''' <summary>
    ''' True when any rev row has the fixed user name in the query. If no table was filled, control
    ''' falls out of the If blocks and the Boolean default False is returned; an error shows a
    ''' message and also gives False.
    ''' </summary>
    Private Function PrimerLogin() As Boolean
        Dim xCadenaConeccion As String
        Dim dsDatos As New DataSet("user")
        Try
            Dim objBase As New CBase
            xCadenaConeccion = objBase.CadenadeConeccion("usuario")
            Using bdConex As New SQLiteConnection(xCadenaConeccion)
                bdConex.Open()
                Dim mSQL As String
                mSQL = "Select * From rev WHERE user = 'zallefen'"
                Using adContactos As New SQLiteDataAdapter(mSQL, bdConex)
                    adContactos.Fill(dsDatos, "user")
                End Using
            End Using
            If dsDatos.Tables.Count > 0 Then
                If dsDatos.Tables(0).Rows.Count > 0 Then
                    Return True
                Else
                    Return False
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        Finally
            dsDatos = Nothing
        End Try

    End Function


    ''' <summary>
    ''' Returns tgen of the first row the unordered Select gives, the ID ActualizarUsuario saved;
    ''' "0" when rev has no rows or the read fails.
    ''' </summary>
    Function ObtenerID() As String
        Dim dsDatos As New DataSet("user")
        Dim xCadenaConeccion As String
        Try
            Dim objBase As New CBase
            xCadenaConeccion = objBase.CadenadeConeccion("usuario")
            Using bdConex As New SQLiteConnection(xCadenaConeccion)
                bdConex.Open()
                Dim mSQL As String
                mSQL = "Select * From rev "
                Using adContactos As New SQLiteDataAdapter(mSQL, bdConex)
                    adContactos.Fill(dsDatos, "user")
                End Using
            End Using
            If dsDatos.Tables.Count > 0 Then
                If dsDatos.Tables(0).Rows.Count > 0 Then
                    Return dsDatos.Tables(0).Rows(0)("tgen").ToString
                Else
                    Return "0"
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Return "0"
        Finally
            dsDatos = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Same read as ObtenerID, returning the stored user name, or "" when rev has no rows or on
    ''' error.
    ''' </summary>
    Function ObtenerUsuario() As String
        Dim dsDatos As New DataSet("user")
        Dim xCadenaConeccion As String
        Try
            Dim objBase As New CBase
            xCadenaConeccion = objBase.CadenadeConeccion("usuario")
            Using bdConex As New SQLiteConnection(xCadenaConeccion)
                bdConex.Open()
                Dim mSQL As String
                mSQL = "Select * From rev "
                Using adContactos As New SQLiteDataAdapter(mSQL, bdConex)
                    adContactos.Fill(dsDatos, "user")
                End Using
            End Using
            If dsDatos.Tables.Count > 0 Then
                If dsDatos.Tables(0).Rows.Count > 0 Then
                    Return dsDatos.Tables(0).Rows(0)("user").ToString
                Else
                    Return ""
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Return ""
        Finally
            dsDatos = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Returns the stored password passed through DeEncryp, undoing the shift Encryp applied in
    ''' ActualizarUsuario; "" when rev has no rows or on error.
    ''' </summary>
    Function ObtenerPassword() As String
        Dim dsDatos As New DataSet("user")
        Dim xCadenaConeccion As String
        Try
            Dim objBase As New CBase
            xCadenaConeccion = objBase.CadenadeConeccion("usuario")
            Using bdConex As New SQLiteConnection(xCadenaConeccion)
                bdConex.Open()
                Dim mSQL As String
                mSQL = "Select * From rev "
                Using adContactos As New SQLiteDataAdapter(mSQL, bdConex)
                    adContactos.Fill(dsDatos, "user")
                End Using
            End Using
            If dsDatos.Tables.Count > 0 Then
                If dsDatos.Tables(0).Rows.Count > 0 Then
                    Return DeEncryp(dsDatos.Tables(0).Rows(0)("pass").ToString, "")
                Else
                    Return ""
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Return ""
        Finally
            dsDatos = Nothing
        End Try
    End Function


    ''' <summary>
    ''' Stores xfRec in rec of row 1 with single quotes doubled, so a'b is written as 'a''b' and
    ''' stays one SQL literal; returns what GrabarEnBase reports.
    ''' </summary>
    Function ActualizarRecordar(ByVal xfRec As String) As Boolean
        Try
            Dim mbOk As Boolean
            Dim sSql As String = ""

            sSql = "UPDATE rev SET "
            sSql = sSql & " rec = '" & Replace(xfRec, "'", "''") & "' "
            sSql = sSql & " WHERE rowid = 1 "

            Dim objBase As New CBase

            mbOk = objBase.GrabarEnBase(sSql)

            Return mbOk

        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Only an exact "SI" in rec gives "SI"; any other value, no rows, or a failed read gives "NO".
    ''' </summary>
    Function Recordado() As String
        Dim dsDatos As New DataSet("user")
        Dim xCadenaConeccion As String
        Try
            Dim objBase As New CBase
            xCadenaConeccion = objBase.CadenadeConeccion("usuario")
            Using bdConex As New SQLiteConnection(xCadenaConeccion)
                bdConex.Open()
                Dim mSQL As String
                mSQL = "Select rec From rev "
                Using adContactos As New SQLiteDataAdapter(mSQL, bdConex)
                    adContactos.Fill(dsDatos, "user")
                End Using
            End Using
            If dsDatos.Tables.Count > 0 Then
                If dsDatos.Tables(0).Rows.Count > 0 Then
                    If dsDatos.Tables(0).Rows(0)("rec").ToString <> "SI" Then
                        Return "NO"
                    Else
                        Return "SI"
                    End If
                Else
                    Return "NO"
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Return "NO"
        Finally
            dsDatos = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Reads usos of row 1, the row ActualizarUsuario and ActualizarUsos write; a missing table, a
    ''' missing row or an error all refuse the offline entry.
    ''' </summary>
    Private Function VerificoUsos() As Boolean
        Dim dsDatos As New DataSet("user")
        Dim xCadenaConeccion As String
        Try
            Dim objBase As New CBase
            xCadenaConeccion = objBase.CadenadeConeccion("usuario")
            Using bdConex As New SQLiteConnection(xCadenaConeccion)
                bdConex.Open()
                Dim mSQL As String
                mSQL = "Select * From rev WHERE rowid = 1"
                Using adContactos As New SQLiteDataAdapter(mSQL, bdConex)
                    adContactos.Fill(dsDatos, "user")
                End Using
            End Using
            If dsDatos.Tables.Count > 0 Then
                If dsDatos.Tables(0).Rows.Count > 0 Then
                    If dsDatos.Tables(0).Rows(0)("usos") < 5 Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            Else
                Return False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        Finally
            dsDatos = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Overwrites row 1 with the date, user, encrypted password and service ID and restarts usos at
    ''' 1; every value is inlined with single quotes doubled.
    ''' </summary>
    Public Function ActualizarUsuario(ByVal xfUser As String, ByVal xfPass As String, ByVal xfID As String) As Boolean
        Try
            Dim mbOk As Boolean
            Dim sSql As String = ""
            Dim xPass As String
            ' Stored encrypted so revisarOffLine can compare it with the typed password passed
            ' through the same Encryp.
            xPass = Encryp(xfPass, "")
            sSql = ""
            sSql = "UPDATE rev SET "
            ' Date written as year-month-day with month and day padded to two digits, so month 3
            ' becomes "03" and the text sorts in date order.
            sSql = sSql & " fecha = '" & Now.Year & "-" & Now.Month.ToString.Trim.PadLeft(2, "0") & "-" & Now.Day.ToString.Trim.PadLeft(2, "0") & "' "
            sSql = sSql & ", user = '" & Replace(xfUser, "'", "''") & "' "
            sSql = sSql & ", pass = '" & Replace(xPass, "'", "''") & "' "
            sSql = sSql & ", tgen = '" & Replace(xfID, "'", "''") & "' "


            sSql = sSql & ", usos = 1 "

            sSql = sSql & " WHERE rowid = 1 "

            Dim objBase As New CBase

            mbOk = objBase.GrabarEnBase(sSql)

            Return mbOk

        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Adds one offline use to row 1; the increment is done in SQL from the stored value, so no
    ''' read is needed first.
    ''' </summary>
    Public Function ActualizarUsos() As Boolean
        Try
            Dim mbOk As Boolean
            Dim sSql As String = ""

            sSql = "UPDATE rev SET "
            sSql = sSql & " usos = usos + 1 "
            sSql = sSql & " WHERE rowid = 1 "

            Dim objBase As New CBase

            mbOk = objBase.GrabarEnBase(sSql)

            Return mbOk

        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try

    End Function

#Region "Verificar Usuarios"

    ''' <summary>
    ''' True when any rev row has exactly this user; used on both the online and offline paths to
    ''' keep the machine to the stored user.
    ''' </summary>
    Private Function VerificarUsuario(ByVal xfUser As String) As Boolean
        Dim dsDatos As New DataSet("user")
        Dim xCadenaConeccion As String
        Try
            Dim objBase As New CBase
            xCadenaConeccion = objBase.CadenadeConeccion("usuario")
            Using bdConex As New SQLiteConnection(xCadenaConeccion)
                bdConex.Open()
                Dim mSQL As String
                mSQL = "Select * From rev WHERE user = @user"
                Using adContactos As New SQLiteDataAdapter(mSQL, bdConex)
                    adContactos.SelectCommand.Parameters.AddWithValue("@user", xfUser)
                    adContactos.Fill(dsDatos, "user")
                End Using
            End Using
            If dsDatos.Tables.Count > 0 Then
                If dsDatos.Tables(0).Rows.Count > 0 Then
                    Return True
                Else
                    Return False
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        Finally
            dsDatos = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Encrypts the typed password exactly as ActualizarUsuario stored it, so a row matching both
    ''' user and pass means the same password as the last online login.
    ''' </summary>
    Private Function revisarOffLine(ByVal xfUser As String, ByVal xfPass As String) As Boolean
        Dim xCadenaConeccion As String
        Dim dsDatos As New DataSet("Login")
        Try
            Dim objBase As New CBase
            xCadenaConeccion = objBase.CadenadeConeccion("usuario")
            Using bdConex As New SQLiteConnection(xCadenaConeccion)
                bdConex.Open()
                Dim mSQL As String
                Dim sPass As String
                sPass = Encryp(xfPass, "")
                mSQL = "Select * From rev WHERE user = @user AND pass = @pass "
                Using adContactos As New SQLiteDataAdapter(mSQL, bdConex)
                    adContactos.SelectCommand.Parameters.AddWithValue("@user", xfUser)
                    adContactos.SelectCommand.Parameters.AddWithValue("@pass", sPass)
                    adContactos.Fill(dsDatos, "login")
                End Using
            End Using
            If dsDatos.Tables.Count > 0 Then
                If dsDatos.Tables(0).Rows.Count > 0 Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Zallefen")
            Return False
        Finally
            dsDatos = Nothing
        End Try

    End Function


    ''' <summary>
    ''' Adds 130 to each character's Asc code; DeEncryp subtracts the same amount, so
    ''' DeEncryp(Encryp(s)) gives s back.
    ''' </summary>
    Private Function Encryp(ByVal xfDato As String, ByVal xfKey As String) As String

        Try
            Dim xResultado As String
            Dim xCar As String
            Dim xVal1 As Integer
            Dim xFin As Integer
            xResultado = ""
            For xVal1 = 1 To xfDato.Length
                xCar = Mid(xfDato, xVal1, 1)
                xResultado = xResultado & Chr(Asc(xCar) + 130)
            Next
            Return xResultado
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Inverse of Encryp: subtracts 130 from each character's Asc code.
    ''' </summary>
    Private Function DeEncryp(ByVal xfDato As String, ByVal xfKey As String) As String

        Try
            Dim xResultado As String
            Dim xCar As String
            Dim xVal1 As Integer
            Dim xFin As Integer
            xResultado = ""
            For xVal1 = 1 To xfDato.Length
                xCar = Mid(xfDato, xVal1, 1)
                xResultado = xResultado & Chr(Asc(xCar) - 130)
            Next
            Return xResultado
        Catch ex As Exception

        End Try
    End Function

#End Region


End Class
