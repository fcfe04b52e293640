' Reads and deletes records in the database reached through CBase's "sincro" connection string.
' Each public delete method passes a fixed table and key column to EliminarPorIDs, which parses a
' comma-separated list of ids, optionally quoted, and removes all matching rows with one
' parameterized DELETE; the callers get False if anything throws. The lookup methods open a
' connection per call and fill a DataSet with a SELECT. They either return the DataSet or copy its
' first row into a record type from CContactos or CFichas. Lookup errors are shown in a message
' box, and an empty or partly filled result is returned instead of an exception.
Imports System.Data.OleDb
Imports System.Data.DataRow
Imports System.Data.DataTable
Imports System.Data.DataSet
Imports System.Data.SQLite

Public Class CSincro

#Region "InsertOR Update"

    ''' <summary>
    ''' Deletes contacts whose ID_CONTACTO is in xfID; EliminarPorIDs sets the accepted list format.
    ''' </summary>
    Public Function EliminarContactos(ByVal xfID As String) As Boolean
        Try

            Return EliminarPorIDs("CONTACTOS", "ID_CONTACTO", xfID)

        Catch ex As Exception
            Return False
        Finally

        End Try
    End Function

    Public Function EliminarFichaCabs(ByVal xfID As String) As Boolean
        Try

            Return EliminarPorIDs("FICHAS_CAB", "id_fichacab", xfID)

        Catch ex As Exception
            Return False
        Finally

        End Try
    End Function

    ''' <summary>
    ''' Keyed on the parent column FICHA_CAB, so passing header ids removes all details of those
    ''' headers; detail rows are not matched by their own id.
    ''' </summary>
    Public Function EliminarFichaDets(ByVal xfID As String) As Boolean
        Try

            Return EliminarPorIDs("FICHAS_DET", "FICHA_CAB", xfID)

        Catch ex As Exception
            Return False
        Finally

        End Try
    End Function

    ''' <summary>
    ''' Also keyed on the header id, so every participant row of the listed headers is removed.
    ''' </summary>
    Public Function EliminarFichaInts(ByVal xfID As String) As Boolean
        Try

            Return EliminarPorIDs("FICHAS_INT", "ID_FICHACAB", xfID)

        Catch ex As Exception
            Return False
        Finally

        End Try
    End Function

    ''' <summary>
    ''' Deletes the rows of xfTabla whose xfCampo equals any item in xfID. Table and column are
    ''' joined into the SQL text and only the ids travel as parameters, so the names must be the
    ''' fixed values from the wrappers above. Exceptions are not caught here and reach the wrapper's
    ''' Catch.
    ''' </summary>
    Private Function EliminarPorIDs(ByVal xfTabla As String, ByVal xfCampo As String, ByVal xfID As String) As Boolean
        Dim xIDs As New System.Collections.Generic.List(Of String)
        ' A null list is read as empty; with no ids found, the method ends in True without opening
        ' a connection.
        Dim xTexto As String = If(xfID, "")
        Dim i As Integer = 0

        ' i walks the text once. Each pass of this loop reads one item and leaves i on the comma
        ' that ends it, or past the end, and the i += 1 at the bottom steps over that comma.
        While i < xTexto.Length
            While i < xTexto.Length AndAlso Char.IsWhiteSpace(xTexto(i))
                i += 1
            End While
            If i >= xTexto.Length Then Exit While

            Dim xValor As New System.Text.StringBuilder
            ' Quoted item: characters up to the closing quote are kept as they are, a doubled
            ' quote '' stands for one quote, and spaces inside are not trimmed.
            If xTexto(i) = "'"c Then
                i += 1
                While i < xTexto.Length
                    If xTexto(i) = "'"c Then
                        If i + 1 < xTexto.Length AndAlso xTexto(i + 1) = "'"c Then
                            xValor.Append("'"c)
                            i += 2
                        Else
                            i += 1
                            Exit While
                        End If
                    Else
                        xValor.Append(xTexto(i))
                        i += 1
                    End If
                End While
                ' Anything between the closing quote and the next comma is dropped; for example, "
                ' 'a''b' , c ,'x'y" yields a'b, c and x.
                While i < xTexto.Length AndAlso xTexto(i) <> ","c
                    i += 1
                End While
                xIDs.Add(xValor.ToString)
            Else
                While i < xTexto.Length AndAlso xTexto(i) <> ","c
                    xValor.Append(xTexto(i))
                    i += 1
                End While
                xIDs.Add(xValor.ToString.Trim)
            End If
            i += 1
        End While

        If xIDs.Count = 0 Then
            Return True
        End If

        ' One named placeholder per item, so three ids give "IN (@id0, @id1, @id2)", and each
        ' value is bound to its name below.
        Dim xNombres As New System.Collections.Generic.List(Of String)
        For k As Integer = 0 To xIDs.Count - 1
            xNombres.Add("@id" & k.ToString)
        Next

        Dim xSql As String = "DELETE FROM " & xfTabla & " WHERE " & xfCampo & " IN (" & String.Join(", ", xNombres) & ")"
        Dim xBase As CBase = New CBase

        Using xConex As New SQLiteConnection(xBase.CadenadeConeccion("sincro"))
            xConex.Open()
            Using xCmd As New SQLiteCommand(xSql, xConex)
                For k As Integer = 0 To xIDs.Count - 1
                    xCmd.Parameters.AddWithValue(xNombres(k), xIDs(k))
                Next
                xCmd.ExecuteNonQuery()
            End Using
        End Using

        ' True means the DELETE ran, not that a row matched; zero affected rows still return True.
        Return True
    End Function

#End Region

#Region "Busqueda de Datos"

    ''' <summary>
    ''' Returns active contacts with a display column "apellidos, nombres". In SQLite a NULL in
    ''' either column makes the whole concatenation NULL, so such a contact gets a null Nombres
    ''' value.
    ''' </summary>
    Public Function ContactoResumen() As DataSet
        Dim xDs As DataSet = New DataSet("Contactos")
        Dim xCadena As String
        Dim xDA As SQLiteDataAdapter
        Try

            Dim xBase As CBase = New CBase
            xCadena = xBase.CadenadeConeccion("sincro")

            Using xConex As New SQLiteConnection(xCadena)
                xConex.Open()

                Dim xSql As String = "Select id_contacto, apellidos || ', ' ||  nombres as Nombres From contactos WHERE estado = 'ACTIVO'"
                xDA = New SQLiteDataAdapter(xSql, xConex)
                Using xDA
                    xDA.Fill(xDs, "Contactos")
                End Using
            End Using

            Return xDs

        Catch ex As Exception
            ' The DataSet is returned as filled so far, possibly without any table, so callers
            ' must check Tables.Count.
            MsgBox(ex.Message)
            Return xDs
        Finally
            ' The return value is already taken before Finally runs, so clearing xDs here does not
            ' affect the DataSet the caller receives.
            xDs = Nothing
        End Try
    End Function

    Public Function FichaResumen() As DataSet
        Dim xDs As DataSet = New DataSet("Fichas")
        Dim xCadena As String
        Dim xDA As SQLiteDataAdapter
        Try

            Dim xBase As CBase = New CBase
            xCadena = xBase.CadenadeConeccion("sincro")

            Using xConex As New SQLiteConnection(xCadena)
                xConex.Open()

                ' Only rows with estado 'ACTIVO' are listed, with id_fichacab and caratula as the
                ' only columns.
                Dim xSql As String = "Select id_fichacab, caratula From Fichas_cab WHERE estado = 'ACTIVO' "
                xDA = New SQLiteDataAdapter(xSql, xConex)
                Using xDA
                    xDA.Fill(xDs, "Fichas")
                End Using
            End Using

            Return xDs

        Catch ex As Exception
            MsgBox(ex.Message)
            Return xDs
        Finally
            xDs = Nothing
        End Try
    End Function


    ''' <summary>
    ''' Looks up one contact by id_contacto and copies its row into a new xContacto; when no row
    ''' matches, the record comes back as freshly constructed.
    ''' </summary>
    Public Function DatosdeContacto(ByVal xfID As String) As CContactos.xContacto
        Dim xDs As DataSet = New DataSet("Contactos")
        Dim xxContacto As CContactos.xContacto
        Dim xCadena As String
        Dim xDA As SQLiteDataAdapter
        xxContacto = New CContactos.xContacto
        Try

            Dim xBase As CBase = New CBase
            xCadena = xBase.CadenadeConeccion("sincro")

            Using xConex As New SQLiteConnection(xCadena)
                xConex.Open()

                Dim xSql As String = "Select id_contacto, apellidos, nombres, telefono1, telefono2, email, " _
                    & "direccion, ciudad, cod_postal, provincia, nro_doc, tipo_doc, estado, clasificacion  From contactos WHERE id_contacto = @id"
                xDA = New SQLiteDataAdapter(xSql, xConex)
                Using xDA
                    ' A null id is bound as an empty string, which matches only rows whose
                    ' id_contacto is empty.
                    xDA.SelectCommand.Parameters.AddWithValue("@id", If(xfID, ""))
                    xDA.Fill(xDs, "Contactos")
                End Using
            End Using

            ' Only the first row is read; if id_contacto were repeated, the other rows are
            ' ignored.
            If (xDs.Tables.Count > 0) Then
                If (xDs.Tables.Item(0).Rows.Count > 0) Then
                    xxContacto.ID_Contacto = xDs.Tables.Item(0).Rows(0).Item("id_contacto")
                    xxContacto.Nombres = xDs.Tables.Item(0).Rows(0).Item("nombres")
                    xxContacto.Apellidos = xDs.Tables.Item(0).Rows(0).Item("apellidos")
                    xxContacto.TipoDoc = xDs.Tables.Item(0).Rows(0).Item("tipo_doc")
                    xxContacto.NroDoc = xDs.Tables.Item(0).Rows(0).Item("nro_doc")
                    xxContacto.Telefono1 = xDs.Tables.Item(0).Rows(0).Item("telefono1")
                    xxContacto.Telefono2 = xDs.Tables.Item(0).Rows(0).Item("telefono2")
                    xxContacto.Email = xDs.Tables.Item(0).Rows(0).Item("email")
                    xxContacto.Direccion = xDs.Tables.Item(0).Rows(0).Item("direccion")
                    xxContacto.Ciudad = xDs.Tables.Item(0).Rows(0).Item("ciudad")
                    xxContacto.CodPostal = xDs.Tables.Item(0).Rows(0).Item("cod_postal")
                    xxContacto.Provincia = xDs.Tables.Item(0).Rows(0).Item("provincia")
                    xxContacto.Estado = xDs.Tables.Item(0).Rows(0).Item("estado")
                    xxContacto.Clasificacion = xDs.Tables.Item(0).Rows(0).Item("clasificacion")
                    Return xxContacto
                End If
            End If

            Return xxContacto

        Catch ex As Exception
            ' Any exception while querying or copying the columns ends here, and the record is
            ' returned with the fields set so far.
            MsgBox(ex.Message)
            Return xxContacto
        Finally
            xDs = Nothing
        End Try
    End Function


    ''' <summary>
    ''' Reads one case-file header into a new xFichaCab. The SELECT names twenty columns, including
    ''' fuero, avance, alerta, alerta_m and fecha_mod, which CSQLite adds. If any is missing, the
    ''' query fails and the header is returned unfilled after the message box.
    ''' </summary>
    Public Function FichasCabDatos(ByVal xfID As String) As CFichas.xFichaCab
        Dim xDs As DataSet = New DataSet("Fichas_cab")
        Dim xCadena As String
        Dim xDA As SQLiteDataAdapter
        Dim xxFichaCab As CFichas.xFichaCab
        xxFichaCab = New CFichas.xFichaCab

        Try

            Dim xBase As CBase = New CBase
            xCadena = xBase.CadenadeConeccion("sincro")

            Using xConex As New SQLiteConnection(xCadena)
                xConex.Open()

                Dim xSql As String = "select id_fichacab, anio, juzgado, materia, expediente, pri_instancia, seg_instancia, ter_instancia, fecha_inicio, " _
                & "caratula, contacto, estado, caratula_actor, caratula_demandado, caratula_proceso, fuero, avance, alerta, alerta_m, fecha_mod " _
                & "from fichas_cab WHERE id_fichacab = @id"

                xDA = New SQLiteDataAdapter(xSql, xConex)
                Using xDA
                    xDA.SelectCommand.Parameters.AddWithValue("@id", If(xfID, ""))
                    xDA.Fill(xDs, "Fichas_Cab")
                End Using
            End Using

            If (xDs.Tables.Count > 0) Then
                If (xDs.Tables.Item(0).Rows.Count > 0) Then
                    xxFichaCab.anio = xDs.Tables.Item(0).Rows(0).Item("anio")
                    xxFichaCab.juzgado = xDs.Tables.Item(0).Rows(0).Item("juzgado")
                    xxFichaCab.materia = xDs.Tables.Item(0).Rows(0).Item("materia")
                    xxFichaCab.expediente = xDs.Tables.Item(0).Rows(0).Item("expediente")
                    xxFichaCab.pri_instancia = xDs.Tables.Item(0).Rows(0).Item("pri_instancia")
                    xxFichaCab.seg_instancia = xDs.Tables.Item(0).Rows(0).Item("seg_instancia")
                    xxFichaCab.ter_instancia = xDs.Tables.Item(0).Rows(0).Item("ter_instancia")
                    xxFichaCab.caratula = xDs.Tables.Item(0).Rows(0).Item("caratula")
                    xxFichaCab.caratula_actor = xDs.Tables.Item(0).Rows(0).Item("caratula_actor")
                    xxFichaCab.fecha_inicio = xDs.Tables.Item(0).Rows(0).Item("fecha_inicio")
                    xxFichaCab.caratula_demandado = xDs.Tables.Item(0).Rows(0).Item("caratula_demandado")
                    xxFichaCab.caratula_proceso = xDs.Tables.Item(0).Rows(0).Item("caratula_proceso")
                    xxFichaCab.fuero = xDs.Tables.Item(0).Rows(0).Item("fuero")
                    xxFichaCab.estado = xDs.Tables.Item(0).Rows(0).Item("estado")
                    xxFichaCab.avance = xDs.Tables.Item(0).Rows(0).Item("avance")
                    xxFichaCab.alerta = xDs.Tables.Item(0).Rows(0).Item("alerta")
                    xxFichaCab.alerta_m = xDs.Tables.Item(0).Rows(0).Item("alerta_m")
                    xxFichaCab.fecha_mod = xDs.Tables.Item(0).Rows(0).Item("fecha_mod")
                    xxFichaCab.Id_fichacab = xDs.Tables.Item(0).Rows(0).Item("id_fichacab")
                End If
            End If

            Return xxFichaCab

        Catch ex As Exception
            MsgBox(ex.Message)
            Return xxFichaCab
        Finally
            xDs = Nothing
        End Try

    End Function

    Public Function FichasDetDatos(ByVal xfID As String) As CFichas.xFichaDet
        Dim xDs As DataSet = New DataSet("Fichas_Det")
        Dim xCadena As String
        Dim xDA As SQLiteDataAdapter
        Dim xxFichaDet As CFichas.xFichaDet
        xxFichaDet = New CFichas.xFichaDet

        Try

            Dim xBase As CBase = New CBase
            xCadena = xBase.CadenadeConeccion("sincro")

            Using xConex As New SQLiteConnection(xCadena)
                xConex.Open()

                ' Matches one detail by its own id but skips rows marked 'ELIMINADO'. Because NULL
                ' <> 'ELIMINADO' is not true in SQL, rows with a NULL estado are skipped too.
                Dim xSql As String = "select tipo, descripcion, estado, fecha, url, id_fichadet, ficha_cab from fichas_det WHERE id_fichadet = @id AND estado <> 'ELIMINADO'"
                xDA = New SQLiteDataAdapter(xSql, xConex)
                Using xDA
                    xDA.SelectCommand.Parameters.AddWithValue("@id", If(xfID, ""))
                    xDA.Fill(xDs, "Fichas_Det")
                End Using
            End Using

            If (xDs.Tables.Count > 0) Then
                If (xDs.Tables.Item(0).Rows.Count > 0) Then
                    xxFichaDet.ficha_cab = xDs.Tables.Item(0).Rows(0).Item("ficha_cab")
                    xxFichaDet.tipo = xDs.Tables.Item(0).Rows(0).Item("tipo")
                    xxFichaDet.descripcion = xDs.Tables.Item(0).Rows(0).Item("descripcion")
                    xxFichaDet.estado = xDs.Tables.Item(0).Rows(0).Item("estado")
                    xxFichaDet.fecha = xDs.Tables.Item(0).Rows(0).Item("fecha")
                    xxFichaDet.url = xDs.Tables.Item(0).Rows(0).Item("url")
                    xxFichaDet.Id_fichadet = xDs.Tables.Item(0).Rows(0).Item("id_fichadet")
                End If
            End If

            Return xxFichaDet

        Catch ex As Exception
            MsgBox(ex.Message)
            Return xxFichaDet
        Finally
            xDs = Nothing
        End Try

    End Function


    ''' <summary>
    ''' Lists every non-deleted detail of header xfID, keyed on ficha_cab, with the same NULL-estado
    ''' rule as FichasDetDatos. There is no ORDER BY, so the row order is whatever SQLite returns.
    ''' </summary>
    Public Function FichasDet(ByVal xfID As String) As DataSet
        Dim xDs As DataSet = New DataSet("Fichas_Det")
        Dim xCadena As String
        Dim xDA As SQLiteDataAdapter

        Try

            Dim xBase As CBase = New CBase
            xCadena = xBase.CadenadeConeccion("sincro")

            Using xConex As New SQLiteConnection(xCadena)
                xConex.Open()

                Dim xSql As String = "select tipo, descripcion, estado, fecha, url, id_fichadet from fichas_det WHERE ficha_cab = @id AND estado <> 'ELIMINADO'"
                xDA = New SQLiteDataAdapter(xSql, xConex)
                Using xDA
                    xDA.SelectCommand.Parameters.AddWithValue("@id", If(xfID, ""))
                    xDA.Fill(xDs, "Fichas_Det")
                End Using
            End Using

            Return xDs

        Catch ex As Exception
            MsgBox(ex.Message)
            Return xDs
        Finally
            xDs = Nothing
        End Try
    End Function

    Public Function FichasIntDatos(ByVal xfID As String) As CFichas.xFichaInt
        Dim xDs As DataSet = New DataSet("Fichas_Int")
        Dim xCadena As String
        Dim xDA As SQLiteDataAdapter
        Dim xxFichaInt As CFichas.xFichaInt
        xxFichaInt = New CFichas.xFichaInt

        Try

            Dim xBase As CBase = New CBase
            xCadena = xBase.CadenadeConeccion("sincro")

            Using xConex As New SQLiteConnection(xCadena)
                xConex.Open()

                Dim xSql As String = "select clasificacion, contacto, observaciones, id_fichaint, id_fichacab from fichas_int WHERE id_fichaint = @id"
                xDA = New SQLiteDataAdapter(xSql, xConex)
                Using xDA
                    xDA.SelectCommand.Parameters.AddWithValue("@id", If(xfID, ""))
                    xDA.Fill(xDs, "Fichas_Int")
                End Using
            End Using

            If (xDs.Tables.Count > 0) Then
                If (xDs.Tables.Item(0).Rows.Count > 0) Then
                    ' The column and field names differ: id_fichacab goes to ficha_cab, contacto
                    ' to nombre and clasificacion to tipo.
                    xxFichaInt.ficha_cab = xDs.Tables.Item(0).Rows(0).Item("id_fichacab")
                    xxFichaInt.Id_fichaint = xDs.Tables.Item(0).Rows(0).Item("id_fichaint")
                    xxFichaInt.observaciones = xDs.Tables.Item(0).Rows(0).Item("observaciones")
                    xxFichaInt.nombre = xDs.Tables.Item(0).Rows(0).Item("contacto")
                    xxFichaInt.tipo = xDs.Tables.Item(0).Rows(0).Item("clasificacion")
                End If
            End If

            Return xxFichaInt

        Catch ex As Exception
            MsgBox(ex.Message)
            Return xxFichaInt
        Finally
            xDs = Nothing
        End Try
    End Function


    Public Function FichasInt(ByVal xfID As String) As DataSet
        Dim xDs As DataSet = New DataSet("Fichas_Int")
        Dim xCadena As String
        Dim xDA As SQLiteDataAdapter

        Try

            Dim xBase As CBase = New CBase
            xCadena = xBase.CadenadeConeccion("sincro")

            Using xConex As New SQLiteConnection(xCadena)
                xConex.Open()

                ' Participants come back in insertion order by the AUTOINCREMENT _id. Unlike the
                ' detail queries, no estado filter applies here, so every row of the header is
                ' returned.
                Dim xSql As String = "select clasificacion, contacto, observaciones, id_fichaint from fichas_int WHERE id_fichacab = @id ORDER BY _id ASC"
                xDA = New SQLiteDataAdapter(xSql, xConex)
                Using xDA
                    xDA.SelectCommand.Parameters.AddWithValue("@id", If(xfID, ""))
                    xDA.Fill(xDs, "Fichas_Int")
                End Using
            End Using

            Return xDs

        Catch ex As Exception
            MsgBox(ex.Message)
            Return xDs
        Finally
            xDs = Nothing
        End Try
    End Function

#End Region

End Class
