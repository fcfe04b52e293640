' Upgrades the schema of the application's SQLite database step by step. Each method creates its
' own CBase, sends one or more DDL or UPDATE statements through GrabarEnBase, and turns the
' result, or any exception, into a Boolean. The column methods run the ALTER first and fill the
' new column only when that ALTER succeeds, so a repeated call on an upgraded database stops at
' the ALTER and leaves stored values alone. The table methods issue a plain CREATE TABLE, and
' CrearBaseNueva creates an empty database file at a fixed path.
Imports System.Data.OleDb
Imports System.Data.DataRow
Imports System.Data.DataTable
Imports System.Data.DataSet
Imports System.Data.SQLite

Public Class CSQLite

#Region "Funciones Utilitarias"

    Public Function CampoSincroContacto() As Boolean
        Try

            Dim xBase As CBase = New CBase
            ' SQLite adds the column at the end of the table with NULL in every existing row;
            ' unlike the other column methods, no fill follows.
            Dim xSQL As String = "ALTER TABLE CONTACTOS ADD COLUMN SINCRO TEXT"
            Return xBase.GrabarEnBase(xSQL)

        Catch ex As Exception
            Return False
        Finally

        End Try
    End Function

    Public Function CampoSincroFichasCab() As Boolean
        Try

            Dim xBase As CBase = New CBase
            Dim xSQL As String = "ALTER TABLE FICHAS_CAB ADD COLUMN SINCRO TEXT"
            Return xBase.GrabarEnBase(xSQL)

        Catch ex As Exception
            Return False
        Finally

        End Try
    End Function

    Public Function CampoFueroFicha() As Boolean
        Try

            Dim xBase As CBase
            Dim xSQL As String

            Try
                xBase = New CBase
                ' The UPDATE below sets every row to 'OTRO', so it must stay behind this check; if
                ' it ran on its own it would overwrite fuero values entered later.
                xSQL = "ALTER TABLE FICHAS_CAB ADD COLUMN fuero TEXT"
                If (xBase.GrabarEnBase(xSQL)) Then
                    xSQL = "UPDATE FICHAS_CAB SET fuero = 'OTRO'"
                    If (xBase.GrabarEnBase(xSQL)) Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If

            Catch ex As Exception
                Return False
            End Try

        Finally

        End Try
    End Function

    ''' <summary>
    ''' A failed ALTER, as on a database that already has the columns, ends this method with False
    ''' before the UPDATE, so the values of existing case files are kept.
    ''' </summary>
    Public Function CampoAvanceyAlertaFicha() As Boolean
        Try

            Dim xBase As CBase
            Dim xSQL As String

            Try
                xBase = New CBase
                xSQL = "ALTER TABLE FICHAS_CAB ADD COLUMN avance TEXT"
                If (xBase.GrabarEnBase(xSQL)) = False Then
                    Return False
                End If

                ' Each ALTER is checked on its own. If this one or the next one fails, the columns
                ' added before it stay in the table and the method returns False without running
                ' the UPDATE.
                xSQL = "ALTER TABLE FICHAS_CAB ADD COLUMN alerta TEXT"
                If (xBase.GrabarEnBase(xSQL)) = False Then
                    Return False
                End If

                xSQL = "ALTER TABLE FICHAS_CAB ADD COLUMN alerta_m TEXT "
                If (xBase.GrabarEnBase(xSQL)) = False Then
                    Return False
                End If

                ' Runs only once the three columns are new, so every row starts 'EN TRAMITE' and 'NO'.
                xSQL = "UPDATE FICHAS_CAB SET avance = 'EN TRAMITE', alerta = 'NO', alerta_m = 'NO'"
                If (xBase.GrabarEnBase(xSQL)) Then
                    Return True
                Else
                    Return False
                End If


            Catch ex As Exception
                Return False
            End Try

        Finally

        End Try
    End Function

    Public Function CampoFechaMod() As Boolean
        Try

            Dim xBase As CBase
            Dim xSQL As String
            Dim xFecha As String

            Try
                xBase = New CBase
                xSQL = "ALTER TABLE FICHAS_CAB ADD COLUMN fecha_mod DATE"
                If (xBase.GrabarEnBase(xSQL)) Then
                    ' Builds a yyyy-MM-dd text from today's date with month and day padded to two
                    ' digits, so month 3 and day 5 become 03 and 05; the year is written as is.
                    xFecha = Now.Date.Year & "-" & Now.Date.Month.ToString.Trim.PadLeft(2, "0"c) & "-" & Now.Date.Day.ToString.Trim.PadLeft(2, "0"c)
                    ' Every existing row gets today's date. If this UPDATE fails after the ALTER
                    ' succeeded, the column stays NULL and a later call stops at the ALTER.
                    xSQL = "UPDATE FICHAS_CAB SET fecha_mod = '" & xFecha & "'"
                    If (xBase.GrabarEnBase(xSQL)) Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If

            Catch ex As Exception
                Return False
            End Try

        Finally

        End Try
    End Function

    Public Function CampoClasificacionContacto() As Boolean
        Try

            Dim xBase As CBase
            Dim xSQL As String

            Try
                xBase = New CBase
                xSQL = "ALTER TABLE CONTACTOS ADD COLUMN clasificacion TEXT"
                If (xBase.GrabarEnBase(xSQL)) Then
                    ' Stamps every existing contact as 'PERSONA FISICA', and only when the column
                    ' was just added.
                    xSQL = "UPDATE CONTACTOS SET clasificacion = 'PERSONA FISICA'"
                    If (xBase.GrabarEnBase(xSQL)) Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If

            Catch ex As Exception
                Return False
            End Try

        Finally

        End Try
    End Function

    Public Function TablaFichasIntervienen() As Boolean
        Try

            Dim xBase As CBase
            Dim xSQL As String

            xBase = New CBase
            ' _id is AUTOINCREMENT, so it grows with each insert; FichasInt in CSincro orders by
            ' it to list participants in insertion order. Without IF NOT EXISTS, a second call
            ' fails and returns False.
            xSQL = "CREATE TABLE fichas_int (_id INTEGER PRIMARY KEY AUTOINCREMENT, id_fichaint TEXT, id_fichacab TEXT,  contacto TEXT,  clasificacion TEXT, observaciones TEXT, estado TEXT)"
            If (xBase.GrabarEnBase(xSQL)) Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Return False
        Finally

        End Try
    End Function

    Public Function ArreglarCalendario() As Boolean
        Try

            Dim xBase As CBase
            Dim xSQL As String

            xBase = New CBase
            ' If calendarios already exists, the CREATE fails and the method returns False,
            ' leaving the table untouched.
            xSQL = "CREATE TABLE calendarios (_id INTEGER PRIMARY KEY AUTOINCREMENT, fecha_desde DATE, fecha_hasta DATE, hora_desde TEXT, hora_hasta TEXT, titulo TEXT, descripcion TEXT, estado TEXT, ficha_asociada TEXT, activar_alerta TEXT, id_evento TEXT, tipo TEXT, id_calendario TEXT)"
            If (xBase.GrabarEnBase(xSQL)) Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function CrearBaseNueva() As Boolean
        Try
            ' CreateFile writes an empty file at a fixed path; a missing folder or any IO error
            ' ends in False.
            System.Data.SQLite.SQLiteConnection.CreateFile("c:\\Zallefen\\Bases\\zallefen.db")
            Return True
        Catch ex As Exception
            Return False
        Finally

        End Try
    End Function

#End Region

End Class
