Imports System.IO
Imports System.Data.SQLite

''' <summary>
''' Data access for the case files in the encrypted zallefen.db: headers (fichas_cab), entries
''' (fichas_det) and participants (fichas_int). Values are bound as parameters; table and column
''' names are fixed literals.
''' </summary>
Public Class CFichas

    Private xBase As New CBase

    ''' <summary>
    ''' The header of a case file (fichas_cab).
    ''' </summary>
    Public Structure xFichaCab
        Dim Id_fichacab As String
        Dim anio As String
        Dim juzgado As String
        Dim materia As String
        Dim pri_instancia As String
        Dim seg_instancia As String
        Dim ter_instancia As String
        Dim fecha_inicio As String
        Dim caratula As String
        Dim caratula_actor As String
        Dim caratula_demandado As String
        Dim caratula_proceso As String
        Dim fuero As String
        Dim estado As String
        Dim avance As String
        Dim alerta As String
        Dim alerta_m As String
        Dim fecha_mod As String
        Dim expediente As String
    End Structure

    ''' <summary>
    ''' An entry of a case file (fichas_det).
    ''' </summary>
    Public Structure xFichaDet
        Dim Id_fichadet As String
        Dim ficha_cab As String
        Dim tipo As String
        Dim descripcion As String
        Dim estado As String
        Dim fecha As String
        Dim url As String
    End Structure

    ''' <summary>
    ''' A participant of a case file (fichas_int): tipo is its clasificacion and nombre its contacto.
    ''' </summary>
    Public Structure xFichaInt
        Dim ficha_cab As String
        Dim tipo As String
        Dim nombre As String
        Dim observaciones As String
        Dim estado As String
        Dim Id_fichaint As String
    End Structure

    ''' <summary>
    ''' Today as year-month-day, the format CSQLite.CampoFechaMod writes.
    ''' </summary>
    Private Function Hoy() As String
        Return Now.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' xfModifica True updates xfCampos of the row whose xfCampoId is xfCodigo. False inserts a row
    ''' under xfCodigo or, when it is "NC", under a new code (xfPrefijo and 10 characters) that no
    ''' row of xfTabla has; xfCodigo then holds it. Each value is bound as @ and its column name.
    ''' </summary>
    Private Function Guardar(ByVal xfModifica As Boolean, ByVal xfTabla As String, ByVal xfCampoId As String, ByVal xfPrefijo As String,
                             ByRef xfCodigo As String, ByVal xfCampos() As String, ByVal xfValores() As String) As Boolean
        Dim xSql As String
        If xfModifica Then
            xSql = "UPDATE " & xfTabla & " SET " & String.Join(", ", xfCampos.Select(Function(c) c & " = @" & c)) & " WHERE " & xfCampoId & " = @" & xfCampoId
        Else
            xSql = "INSERT INTO " & xfTabla & " (" & xfCampoId & ", " & String.Join(", ", xfCampos) & ") VALUES (@" & xfCampoId & ", @" & String.Join(", @", xfCampos) & ")"
            If xfCodigo = "NC" Then
                Do
                    xfCodigo = xBase.randomString(xfPrefijo, 10)
                Loop While xBase.Leer(xfTabla, "Select _id From " & xfTabla & " WHERE " & xfCampoId & " = @id", "@id", xfCodigo).Tables(0).Rows.Count > 0
            End If
        End If
        Dim xParam As New List(Of String) From {"@" & xfCampoId, xfCodigo}
        For i As Integer = 0 To xfCampos.Length - 1
            xParam.Add("@" & xfCampos(i))
            xParam.Add(xfValores(i))
        Next
        Return xBase.Ejecutar(xSql, xParam.ToArray)
    End Function

    ''' <summary>
    ''' Saves a case file's header (see Guardar); fecha_mod becomes today. On insert the new code is
    ''' written back into xfFichaCab.Id_fichacab.
    ''' </summary>
    Public Function ActualizarCabFicha(ByVal xfModifica As Boolean, ByRef xfFichaCab As xFichaCab, Optional ByVal xfCodigo As String = "NC") As Boolean
        Try
            If xfModifica Then xfCodigo = xfFichaCab.Id_fichacab
            xfFichaCab.fecha_mod = Hoy()
            With xfFichaCab
                If Guardar(xfModifica, "fichas_cab", "id_fichacab", "fwu-", xfCodigo,
                           {"anio", "juzgado", "materia", "expediente", "pri_instancia", "seg_instancia", "ter_instancia", "fecha_inicio", "caratula",
                            "caratula_actor", "caratula_demandado", "caratula_proceso", "fuero", "estado", "avance", "alerta", "alerta_m", "fecha_mod"},
                           {.anio, .juzgado, .materia, .expediente, .pri_instancia, .seg_instancia, .ter_instancia, .fecha_inicio, .caratula,
                            .caratula_actor, .caratula_demandado, .caratula_proceso, .fuero, .estado, .avance, .alerta, .alerta_m, .fecha_mod}) Then
                    .Id_fichacab = xfCodigo
                    Return True
                End If
            End With
            Return False
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' If no row has this code, every field of the result is Nothing.
    ''' </summary>
    Public Function DatosdeFicha(ByVal xfID As String) As xFichaCab
        Dim xRetorno As New xFichaCab
        Try
            Dim xDs As DataSet = xBase.Leer("Fichas_Cab", "Select id_fichacab, anio, juzgado, materia, expediente, pri_instancia, seg_instancia, ter_instancia, " _
                & "CAST(fecha_inicio AS TEXT) AS fecha_inicio, caratula, caratula_actor, caratula_demandado, caratula_proceso, fuero, estado, " _
                & "avance, alerta, alerta_m, CAST(fecha_mod AS TEXT) AS fecha_mod From fichas_cab WHERE id_fichacab = @id", "@id", xfID)
            If xDs.Tables(0).Rows.Count > 0 Then
                ' ToString turns a NULL column into "". DATE columns are read as text (CAST), since the
                ' adapter fails to turn '' into a date.
                With xDs.Tables(0).Rows(0)
                    xRetorno.Id_fichacab = .Item("id_fichacab").ToString
                    xRetorno.anio = .Item("anio").ToString
                    xRetorno.juzgado = .Item("juzgado").ToString
                    xRetorno.materia = .Item("materia").ToString
                    xRetorno.expediente = .Item("expediente").ToString
                    xRetorno.pri_instancia = .Item("pri_instancia").ToString
                    xRetorno.seg_instancia = .Item("seg_instancia").ToString
                    xRetorno.ter_instancia = .Item("ter_instancia").ToString
                    xRetorno.fecha_inicio = .Item("fecha_inicio").ToString
                    xRetorno.caratula = .Item("caratula").ToString
                    xRetorno.caratula_actor = .Item("caratula_actor").ToString
                    xRetorno.caratula_demandado = .Item("caratula_demandado").ToString
                    xRetorno.caratula_proceso = .Item("caratula_proceso").ToString
                    xRetorno.fuero = .Item("fuero").ToString
                    xRetorno.estado = .Item("estado").ToString
                    xRetorno.avance = .Item("avance").ToString
                    xRetorno.alerta = .Item("alerta").ToString
                    xRetorno.alerta_m = .Item("alerta_m").ToString
                    xRetorno.fecha_mod = .Item("fecha_mod").ToString
                End With
            End If
            Return xRetorno
        Catch ex As Exception
            MsgBox(ex.Message)
            Return xRetorno
        End Try
    End Function

    ''' <summary>
    ''' Case files not ELIMINADO whose caratula contains xfDato (all when it is empty), by caratula.
    ''' </summary>
    Public Function FichasparaBusqueda(Optional ByVal xfDato As String = "") As DataSet
        Dim xDs As New DataSet("Fichas_Cab")
        Try
            xDs = xBase.Leer("Fichas_Cab", "Select id_fichacab, caratula, expediente, juzgado, fuero, avance, CAST(fecha_mod AS TEXT) AS fecha_mod From fichas_cab " _
                       & "WHERE estado <> 'ELIMINADO' AND caratula LIKE @dato ORDER BY caratula", "@dato", "%" & xfDato & "%")
            Return xDs
        Catch ex As Exception
            MsgBox(ex.Message)
            Return xDs
        Finally
            xDs = Nothing
        End Try
    End Function

    ''' <summary>
    ''' The entries of a case file, without ELIMINADO, by date.
    ''' </summary>
    Public Function RenglonesFicha(ByVal xfID As String) As DataSet
        Dim xDs As New DataSet("Fichas_Det")
        Try
            xDs = xBase.Leer("Fichas_Det", "Select id_fichadet, tipo, descripcion, estado, CAST(fecha AS TEXT) AS fecha, url From fichas_det " _
                       & "WHERE ficha_cab = @id AND estado <> 'ELIMINADO' ORDER BY fecha, _id", "@id", xfID)
            Return xDs
        Catch ex As Exception
            MsgBox(ex.Message)
            Return xDs
        Finally
            xDs = Nothing
        End Try
    End Function

    ''' <summary>
    ''' The participants of a case file, in the order they were added.
    ''' </summary>
    Public Function PersonasFicha(ByVal xfID As String) As DataSet
        Dim xDs As New DataSet("Fichas_Int")
        Try
            xDs = xBase.Leer("Fichas_Int", "Select id_fichaint, clasificacion, contacto, observaciones, estado From fichas_int " _
                       & "WHERE id_fichacab = @id ORDER BY _id", "@id", xfID)
            Return xDs
        Catch ex As Exception
            MsgBox(ex.Message)
            Return xDs
        Finally
            xDs = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Saves an entry (see Guardar) and dates its case file's fecha_mod today, as a movement. On
    ''' insert the new code is written back into xfFichaDet.Id_fichadet.
    ''' </summary>
    Public Function ActualizarDetFicha(ByVal xfModifica As Boolean, ByRef xfFichaDet As xFichaDet, Optional ByVal xfCodigo As String = "NC") As Boolean
        Try
            If xfModifica Then xfCodigo = xfFichaDet.Id_fichadet
            With xfFichaDet
                If Guardar(xfModifica, "fichas_det", "id_fichadet", "dwu-", xfCodigo, {"ficha_cab", "tipo", "descripcion", "estado", "fecha", "url"},
                           {.ficha_cab, .tipo, .descripcion, .estado, .fecha, .url}) Then
                    .Id_fichadet = xfCodigo
                    Return xBase.Ejecutar("UPDATE fichas_cab SET fecha_mod = @fecha WHERE id_fichacab = @id", "@fecha", Hoy(), "@id", .ficha_cab)
                End If
            End With
            Return False
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Saves a participant into fichas_int (created by CSQLite.TablaFichasIntervienen), see Guardar.
    ''' </summary>
    Public Function ActualizarIntFicha(ByVal xfModifica As Boolean, ByVal xfFichaInt As xFichaInt, Optional ByVal xfCodigo As String = "NC") As Boolean
        Try
            If xfModifica Then xfCodigo = xfFichaInt.Id_fichaint
            With xfFichaInt
                Return Guardar(xfModifica, "fichas_int", "id_fichaint", "iwu-", xfCodigo, {"id_fichacab", "contacto", "clasificacion", "observaciones", "estado"},
                               {.ficha_cab, .nombre, .tipo, .observaciones, .estado})
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Gives a unique generated code to every entry whose id_fichadet is null or empty, as
    ''' CCalendario.LlenarIdsEvento does for events. Rows are addressed by _id.
    ''' </summary>
    Public Function LlenarIdsFichasDet() As Boolean
        Try
            For Each xFila As DataRow In xBase.Leer("Fichas_Det", "Select _id From fichas_det WHERE id_fichadet IS NULL OR id_fichadet = ''").Tables(0).Rows
                Dim xCodigo As String
                Do
                    xCodigo = xBase.randomString("dwu-", 10)
                Loop While xBase.Leer("Fichas_Det", "Select _id From fichas_det WHERE id_fichadet = @id", "@id", xCodigo).Tables(0).Rows.Count > 0
                xBase.Ejecutar("UPDATE fichas_det SET id_fichadet = @codigo WHERE _id = @id", "@codigo", xCodigo, "@id", xFila("_id").ToString)
            Next
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Start-up step, silent as CSQLite's are.
    ''' </summary>
    Public Function ActualizarFichasSinMov() As Boolean
        Try
            ' Case files in progress unchanged (fecha_mod) for six months become SIN MOVIMIENTO; changed ones go back to EN TRAMITE.
            Return xBase.Ejecutar("UPDATE fichas_cab SET avance = CASE WHEN fecha_mod < @fecha THEN 'SIN MOVIMIENTO' ELSE 'EN TRAMITE' END " _
                            & "WHERE avance IN ('EN TRAMITE', 'SIN MOVIMIENTO')", "@fecha", Now.AddMonths(-6).ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture))
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Start-up folder step, silent as CSQLite's are; makes the fichas folder when missing.
    ''' </summary>
    Public Function RenombrarDirFichas() As Boolean
        Try
            If Not Directory.Exists("fichas") Then
                FileIO.FileSystem.CreateDirectory("fichas")
            End If
            ' Folders named by a case file's row (_id) move to fichas/<id_fichacab>, where filings are saved and read.
            For Each xFila As DataRow In xBase.Leer("Fichas_Cab", "Select _id, id_fichacab From fichas_cab WHERE id_fichacab <> ''").Tables(0).Rows
                Dim xViejo As String = "fichas/" & xFila("_id").ToString
                Dim xNuevo As String = "fichas/" & xFila("id_fichacab").ToString
                If Directory.Exists(xViejo) AndAlso Not Directory.Exists(xNuevo) Then
                    Directory.Move(xViejo, xNuevo)
                End If
            Next
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
