Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.SQLite 

''' <summary>
''' Data access for the calendarios table in the encrypted zallefen.db. Every method builds its SQL as
''' text, so each value must pass through SqlTexto, SqlCampo or SqlNumero before it is joined in.
''' </summary>
Public Class CCalendario

    ''' <summary>
    ''' The 36 characters allowed in generated event codes. Because codes use only these and the
    ''' "ewu-" prefix, they never need quote escaping.
    ''' </summary>
    Private AB As String
    Sub New()
        Me.AB = "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ"

    End Sub

    ''' <summary>
    ''' Returns "ewu-" followed by len random characters from AB, so randomString(10) gives a
    ''' 14-character code. Uniqueness is not checked here; callers check with ExisteEvento.
    ''' </summary>
    Private Function randomString(ByVal len As Integer) As String
        Dim i As Integer
        randomString = ""
        Dim rnd As New Random
        For i = 0 To len - 1
            ' Mid$ counts from 1 and rnd.Next(36) returns 0 to 35, hence the +1.
            randomString += Mid$(AB, rnd.Next(AB.Length) + 1, 1)
        Next

        Return "ewu-" & randomString
    End Function
    ''' <summary>
    ''' Doubles single quotes so the value fits inside a '...' literal, e.g. O'Brien becomes
    ''' O''Brien. The caller must add the surrounding quotes.
    ''' </summary>
    Private Function SqlTexto(ByVal valor As String) As String
        Return Replace(valor, "'", "''")
    End Function
    ''' <summary>
    ''' Quotes a column name as an identifier and doubles any embedded double quote, e.g. titulo
    ''' becomes "titulo".
    ''' </summary>
    Private Function SqlCampo(ByVal valor As String) As String
        Return """" & Replace(valor, """", """""") & """"
    End Function
    ''' <summary>
    ''' Accepts whole-number text or True/False. It returns invariant digits or 1/0, so "True" gives
    ''' "1" and "-5" gives "-5".
    ''' </summary>
    Private Function SqlNumero(ByVal valor As String) As String
        Dim numero As Long
        Dim logico As Boolean
        If Long.TryParse(valor, numero) Then Return numero.ToString(Globalization.CultureInfo.InvariantCulture)
        If Boolean.TryParse(valor, logico) Then Return If(logico, "1", "0")
        ' Empty, Nothing or any other text ends up here. Callers catch it, so no row is written.
        Throw New ArgumentException("activar_alerta")
    End Function
    ''' <summary>
    ''' Every field is text. activar_alerta must hold a value SqlNumero accepts.
    ''' </summary>
    Public Structure xEvento
        Dim Id_Evento As String
        Dim fecha_desde As String
        Dim fecha_hasta As String
        Dim hora_desde As String
        Dim hora_hasta As String
        Dim titulo As String
        Dim descripcion As String
        Dim ficha_asociada As String
        Dim activar_alerta As String
        Dim estado As String
    End Structure
    ''' <summary>
    ''' xfModifica True updates the row matching Id_Evento and leaves the code unchanged; xfCodigo
    ''' is then ignored. False inserts a new row whose code is xfCodigo, or a generated one when
    ''' xfCodigo is "NC".
    ''' </summary>
    Public Function ActualizarEvento(ByVal xfModifica As Boolean, ByVal xfEvento As xEvento, Optional ByVal xfCodigo As String = "NC") As Boolean
        Dim obfoj_datos As CBase
        Dim strconsulta As String
        Dim strCodigo As String
        Dim xfRepetido As Boolean
        Try
            'Se genera el código
            xfRepetido = True
            ' This value is always replaced, because the loop below runs at least once while
            ' xfRepetido starts True.
            strCodigo = randomString(10)
            strconsulta = ""
            ' An UPDATE that matches no row still reports True, because only a failure makes
            ' GrabarEnBase return False.
            If xfModifica = True Then
                'Modifica el evento
                strconsulta = "UPDATE calendarios SET "
                strconsulta = strconsulta & " fecha_desde = '" & SqlTexto(xfEvento.fecha_desde) & "' "
                strconsulta = strconsulta & ", fecha_hasta = '" & SqlTexto(xfEvento.fecha_hasta) & "' "
                strconsulta = strconsulta & ", hora_desde = '" & SqlTexto(xfEvento.hora_desde) & "' "
                strconsulta = strconsulta & ", hora_hasta = '" & SqlTexto(xfEvento.hora_hasta) & "' "
                strconsulta = strconsulta & ", titulo = '" & SqlTexto(xfEvento.titulo) & "' "
                strconsulta = strconsulta & ", descripcion = '" & SqlTexto(xfEvento.descripcion) & "' "
                strconsulta = strconsulta & ", ficha_asociada = '" & SqlTexto(xfEvento.ficha_asociada) & "' "
                strconsulta = strconsulta & ", activar_alerta = " & SqlNumero(xfEvento.activar_alerta) & " "
                strconsulta = strconsulta & ", estado = '" & SqlTexto(xfEvento.estado) & "' "
                strconsulta = strconsulta & " WHERE id_evento = '" & SqlTexto(xfEvento.Id_Evento) & "' "
            Else
                ' The column list and the VALUES list are matched by position and must keep the
                ' same order.
                strconsulta = "INSERT INTO calendarios ("
                strconsulta = strconsulta & " fecha_desde  "
                strconsulta = strconsulta & ", fecha_hasta  "
                strconsulta = strconsulta & ", hora_desde "
                strconsulta = strconsulta & ", hora_hasta  "
                strconsulta = strconsulta & ", titulo  "
                strconsulta = strconsulta & ", descripcion  "
                strconsulta = strconsulta & ", ficha_asociada  "
                strconsulta = strconsulta & ", activar_alerta "
                strconsulta = strconsulta & ", id_evento "
                strconsulta = strconsulta & ", estado ) VALUES ( "
                strconsulta = strconsulta & "'" & SqlTexto(xfEvento.fecha_desde) & "' "
                strconsulta = strconsulta & ",'" & SqlTexto(xfEvento.fecha_hasta) & "' "
                strconsulta = strconsulta & ",'" & SqlTexto(xfEvento.hora_desde) & "' "
                strconsulta = strconsulta & ",'" & SqlTexto(xfEvento.hora_hasta) & "' "
                strconsulta = strconsulta & ",'" & SqlTexto(xfEvento.titulo) & "' "
                strconsulta = strconsulta & ",'" & SqlTexto(xfEvento.descripcion) & "' "
                strconsulta = strconsulta & ",'" & SqlTexto(xfEvento.ficha_asociada) & "' "
                strconsulta = strconsulta & "," & SqlNumero(xfEvento.activar_alerta) & " "
                If xfCodigo <> "NC" Then
                    strconsulta = strconsulta & ",'" & SqlTexto(xfCodigo) & "' "
                Else
                    ' Draws codes until ExisteEvento reports no match. ExisteEvento also returns
                    ' False on error, which ends the loop.
                    Do While xfRepetido
                        strCodigo = randomString(10)
                        xfRepetido = ExisteEvento(strCodigo)
                    Loop
                    ' Generated codes contain only AB characters and "ewu-", so they are joined in
                    ' unescaped.
                    strconsulta = strconsulta & ",'" & strCodigo & "' "
                End If
                strconsulta = strconsulta & ", '" & SqlTexto(xfEvento.estado) & "' )"

            End If

            obfoj_datos = New CBase
            Return obfoj_datos.GrabarEnBase(strconsulta)

        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try

    End Function
    Public Function EliminarEvento(ByVal xfID As String) As Boolean
        Try

            Dim obfoj_datos As New CBase
            Dim strconsulta As String

            ' Removes the row permanently. It returns True even when no row had that code.
            strconsulta = "DELETE FROM CALENDARIOS WHERE ID_EVENTO = '" & SqlTexto(xfID) & "'"

            Return obfoj_datos.GrabarEnBase(strconsulta)

        Catch ex As Exception
            Return False

        Finally

        End Try

    End Function
    Public Function FinalizarEvento(ByVal xfID As String) As Boolean
        Try

            Dim obfoj_datos As New CBase
            Dim strconsulta As String

            ' Setting activar_alerta to 0 and leaving EN SEGUIMIENTO both take the event out of
            ' EventosAlertas.
            strconsulta = "UPDATE CALENDARIOS SET estado = 'FINALIZADO' , activar_alerta = 0 WHERE ID_EVENTO = '" & SqlTexto(xfID) & "'"

            Return obfoj_datos.GrabarEnBase(strconsulta)

        Catch ex As Exception
            Return False

        Finally

        End Try

    End Function
    ''' <summary>
    ''' Lists all events except ANULADO, sorted by start date and time. xfIntrinseco True matches
    ''' xfDato anywhere in the column; False matches only its start.
    ''' </summary>
    Public Function EventoparaBusqueda(Optional xfCampo As String = "", Optional xfDato As String = "", Optional xfIntrinseco As Boolean = False) As DataSet
        Dim MiDataSet As New DataSet("Calendario")


        Try
            Dim obfoj_datos As CBase
            Dim strconeccion As String
            obfoj_datos = New CBase
            strconeccion = obfoj_datos.CadenadeConeccion("usuario")
            Dim consulta As String
            Using cnn As New SQLiteConnection(strconeccion)
                cnn.Open()


                consulta = "Select id_evento, fecha_desde, fecha_hasta, hora_desde, hora_hasta, titulo, descripcion, ficha_asociada, activar_alerta , estado  From calendarios WHERE estado <> 'ANULADO'"
                ' An empty xfDato applies no filter, and xfCampo is then ignored.
                If xfDato <> "" Then
                    If xfIntrinseco = True Then
                        ' Only quotes are escaped, so % and _ typed in xfDato still act as LIKE
                        ' wildcards.
                        consulta = consulta & " AND ( " & SqlCampo(xfCampo) & " LIKE '%" & SqlTexto(xfDato) & "%' )"
                    Else
                        consulta = consulta & " AND (  " & SqlCampo(xfCampo) & "   LIKE '" & SqlTexto(xfDato) & "%' )"
                    End If
                End If

                consulta = consulta & " ORDER BY fecha_desde, hora_desde ASC"
                Using da As New SQLiteDataAdapter(consulta, cnn)
                    da.Fill(MiDataSet, "Calendarios")
                End Using
            End Using

            Return MiDataSet

        Catch ex As Exception
            MsgBox(ex.Message)

            Return MiDataSet
        Finally
            ' The return value is taken before Finally runs, so the caller still receives the
            ' DataSet. After an error, that DataSet may have no tables.
            MiDataSet = Nothing
        End Try
    End Function
    ''' <summary>
    ''' If no row has this code, every field of the result is Nothing.
    ''' </summary>
    Public Function DatosdeEvento(ByVal xfID As String) As xEvento
        Dim MiDataSet As New DataSet("Calendarios")
        Dim xfRetorno As xEvento
        xfRetorno = New xEvento
        Try
            Dim obfoj_datos As New CBase
            Dim strconeccion As String
            strconeccion = obfoj_datos.CadenadeConeccion("usuario")
            Dim consulta As String
            Using cnn As New SQLiteConnection(strconeccion)
                cnn.Open()

                consulta = "Select id_evento, fecha_desde, fecha_hasta, hora_desde, hora_hasta, titulo, descripcion, ficha_asociada, activar_alerta , estado  From calendarios WHERE id_evento = '" & SqlTexto(xfID) & "'"
                Using da As New SQLiteDataAdapter(consulta, cnn)
                    da.Fill(MiDataSet, "Calendario")
                End Using
            End Using
            If MiDataSet.Tables.Count > 0 Then
                If MiDataSet.Tables(0).Rows.Count > 0 Then
                    ' Each Item is converted to String. If a conversion fails, Catch returns the
                    ' fields filled up to that point.
                    xfRetorno.Id_Evento = MiDataSet.Tables(0).Rows(0).Item("id_evento")
                    xfRetorno.fecha_desde = MiDataSet.Tables(0).Rows(0).Item("fecha_desde")
                    xfRetorno.fecha_hasta = MiDataSet.Tables(0).Rows(0).Item("fecha_hasta")
                    xfRetorno.hora_desde = MiDataSet.Tables(0).Rows(0).Item("hora_desde")
                    xfRetorno.hora_hasta = MiDataSet.Tables(0).Rows(0).Item("hora_hasta")
                    xfRetorno.titulo = MiDataSet.Tables(0).Rows(0).Item("titulo")
                    xfRetorno.descripcion = MiDataSet.Tables(0).Rows(0).Item("descripcion")
                    xfRetorno.ficha_asociada = MiDataSet.Tables(0).Rows(0).Item("ficha_asociada")
                    ' Comes back as text such as "1" or "True", which SqlNumero accepts when the
                    ' event is saved again.
                    xfRetorno.activar_alerta = MiDataSet.Tables(0).Rows(0).Item("activar_alerta")
                    xfRetorno.estado = MiDataSet.Tables(0).Rows(0).Item("estado")

                    Return xfRetorno
                End If
            End If


            Return xfRetorno
        Catch ex As Exception
            MsgBox(ex.Message)

            Return xfRetorno
        Finally
            MiDataSet = Nothing
        End Try
    End Function
    ''' <summary>
    ''' True when any row has this code. Errors also give False, so an error reads as "code free".
    ''' </summary>
    Public Function ExisteEvento(ByVal xfID As String) As Boolean
        Dim MiDataSet As New DataSet("Eventos")
        Try
            Dim obfoj_datos As New CBase
            Dim strconeccion As String
            strconeccion = obfoj_datos.CadenadeConeccion("usuario")
            Dim consulta As String
            Using cnn As New SQLiteConnection(strconeccion)
                cnn.Open()

                consulta = "Select * From calendarios WHERE id_evento = '" & SqlTexto(xfID) & "' "
                Using da As New SQLiteDataAdapter(consulta, cnn)
                    da.Fill(MiDataSet, "Eventos")
                End Using
            End Using
            If MiDataSet.Tables.Count > 0 Then
                If MiDataSet.Tables(0).Rows.Count > 0 Then
                    Return True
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
            MiDataSet = Nothing
        End Try
    End Function
    Public Function EventosAlertas(ByVal xfFecha As String, ByVal xfHora As String) As DataSet
        Dim MiDataSet As New DataSet("Calendario")

        Try
            Dim obfoj_datos As New CBase
            Dim strconeccion As String
            strconeccion = obfoj_datos.CadenadeConeccion("usuario")
            Dim consulta As String
            Using cnn As New SQLiteConnection(strconeccion)
                cnn.Open()

                ' Includes every followed event whose end date is at or before xfFecha, so overdue
                ' events stay listed until finished.
                consulta = "select * from calendarios where fecha_hasta <= '" & SqlTexto(xfFecha) & "'  and activar_alerta = 1 AND estado = 'EN SEGUIMIENTO' ORDER BY fecha_hasta ASC"
                Using da As New SQLiteDataAdapter(consulta, cnn)
                    da.Fill(MiDataSet, "Calendarios")
                End Using
            End Using

            Return MiDataSet

        Catch ex As Exception
            MsgBox(ex.Message)

            Return MiDataSet
        Finally
            MiDataSet = Nothing
        End Try

    End Function
    Public Function MigrarEventos() As Boolean
        Try
            Dim obfoj_datos As New CBase
            Dim strconsulta As String

            ' Positional copy. The columns of calendarios must match this select list in order:
            ' the old rowid goes first and the last column receives ''.
            strconsulta = "insert into calendarios select rowid, fecha_desde, fecha_hasta, hora_desde, hora_hasta, titulo, descripcion, estado, ficha_asociada, activar_alerta, id_evento, tipo, '' from calendario"

            ' The old table is renamed only after the copy succeeds. A failed copy leaves
            ' calendario in place and the function returns False.
            If obfoj_datos.GrabarEnBase(strconsulta) Then
                strconsulta = "ALTER TABLE calendario RENAME TO calendario_old"
                Return obfoj_datos.GrabarEnBase(strconsulta)
            End If

        Catch ex As Exception
            Return False

        Finally

        End Try
    End Function
    ''' <summary>
    ''' Gives a unique generated code to every row whose id_evento is null or empty. Rows are
    ''' addressed by _id.
    ''' </summary>
    Public Function LlenarIdsEvento() As Boolean
        Dim MiDataSet As New DataSet("Eventos")
        Dim cantidad As Integer = 0
        Dim xfID As Integer
        Dim idEnBlanco As Boolean = True
        Dim xfCodigo As String = ""
        Try
            Dim obfoj_datos As New CBase
            Dim strconeccion As String
            strconeccion = obfoj_datos.CadenadeConeccion("usuario")

            Dim consulta As String
            Using cnn As New SQLiteConnection(strconeccion)
                cnn.Open()

                consulta = "select _id from calendarios WHERE id_evento is null OR id_evento = ''"
                Using da As New SQLiteDataAdapter(consulta, cnn)
                    da.Fill(MiDataSet, "Eventos")
                End Using
            End Using
            If MiDataSet.Tables.Count > 0 Then
                If MiDataSet.Tables(0).Rows.Count > 0 Then
                    For cantidad = 0 To MiDataSet.Tables(0).Rows.Count - 1
                        xfID = MiDataSet.Tables(0).Rows(cantidad).Item("_id")
                        Do While idEnBlanco
                            xfCodigo = randomString(10)
                            idEnBlanco = ExisteEvento(xfCodigo)
                        Loop

                        ' Each UPDATE runs before the next code is drawn, so ExisteEvento also
                        ' sees codes given earlier in this batch.
                        If obfoj_datos.GrabarEnBase("UPDATE calendarios SET id_evento = '" & xfCodigo & "' WHERE _id = " & xfID & "") = False Then Return False
                        xfCodigo = ""
                        ' Resetting the flag makes the loop draw a fresh code for the next row.
                        idEnBlanco = True
                    Next

                End If
            End If


            Return True

        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        Finally
            MiDataSet = Nothing
        End Try
    End Function
End Class
