Imports System.IO
Imports System.Data.SQLite
Imports Xunit
Imports ZallefenDatos

''' <summary>
''' The ZallefenDatos calls that no screen makes: CSincro's case-file reads, CModelos and
''' CCalendario's search and delete.
''' </summary>
Public Class DatosTests

    ''' <summary>
    ''' Reads column xfCampo from every row of the first table, in the order the query returned
    ''' them, so each assertion also checks row order. CStr would throw on a DBNull, so the columns
    ''' read through here must be filled.
    ''' </summary>
    Private Function Columna(ByVal xfDatos As DataSet, ByVal xfCampo As String) As String()
        Return xfDatos.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(xfCampo))).ToArray
    End Function

    ''' <summary>
    ''' The table and column names are concatenated straight into the SQL, so only literal names
    ''' from these tests belong here. Sorting by _id fixes the order the expected arrays follow, and
    ''' r(0) is the single selected column.
    ''' </summary>
    Private Function Sincro(ByVal xfTabla As String, ByVal xfCampo As String) As String()
        Return Consulta("sincro", "SELECT " & xfCampo & " FROM " & xfTabla & " ORDER BY _id").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray
    End Function

    ''' <summary>
    ''' Both Carpeta calls run before CSincro is constructed, so the new instance sees the folder
    ''' they prepare.
    ''' </summary>
    Private Function NuevaSincro() As CSincro
        Carpeta.Nueva()
        Carpeta.Sincro(False)
        Return New CSincro
    End Function

    <Fact>
    Public Sub CSincro_FichasCab_ResumenDatosYEliminar()
        Dim xSincro As CSincro = NuevaSincro()
        ' FichaResumen yields a single caratula for this data. The f-2 lookup then fills every
        ' header field, fecha_inicio included.
        Assert.Equal({"PAZ c/ SOSA s/ DAÑOS"}, Columna(xSincro.FichaResumen(), "caratula"))
        Dim xCab As CFichas.xFichaCab = xSincro.FichasCabDatos("f-2")
        Assert.Equal({"f-2", "2025", "Juzgado Laboral 1", "77/2025", "ROCA c/ GIL s/ DESPIDO", "LABORAL", "ARCHIVADO"}, {xCab.Id_fichacab, xCab.anio, xCab.juzgado, xCab.expediente, xCab.caratula, xCab.fuero, xCab.estado})
        Assert.Equal(New Date(2025, 8, 10), CDate(xCab.fecha_inicio))
        ' An id with no row does not throw. The returned value simply has Id_fichacab = Nothing,
        ' and callers test that field.
        Assert.Null(xSincro.FichasCabDatos("no-existe").Id_fichacab)
        ' Deleting f-1 leaves only f-2 in fichas_cab. The closing Abiertos check runs after every
        ' read and delete.
        Assert.True(xSincro.EliminarFichaCabs("f-1"))
        Assert.Equal({"f-2"}, Sincro("fichas_cab", "id_fichacab"))
        Assert.Equal(0, Abiertos("temp/sincro.db"))
    End Sub

    <Fact>
    Public Sub CSincro_FichasDet_SinEliminadosYEliminarPorFicha()
        Dim xSincro As CSincro = NuevaSincro()
        ' Both reads leave d-2 out: the list for f-1 holds only d-1, and the lookup of d-2 returns
        ' an empty Id_fichadet, the same as an unknown id would.
        Assert.Equal({"d-1"}, Columna(xSincro.FichasDet("f-1"), "id_fichadet"))
        Dim xDet As CFichas.xFichaDet = xSincro.FichasDetDatos("d-3")
        Assert.Equal({"d-3", "f-2", "NOTA", "Audiencia", ""}, {xDet.Id_fichadet, xDet.ficha_cab, xDet.tipo, xDet.descripcion, xDet.url})
        Assert.Null(xSincro.FichasDetDatos("d-2").Id_fichadet)
        ' EliminarFichaDets takes a case-file id, not a detail id. Removing f-1 leaves only d-3,
        ' which belongs to f-2.
        Assert.True(xSincro.EliminarFichaDets("f-1"))
        Assert.Equal({"d-3"}, Sincro("fichas_det", "id_fichadet"))
        Assert.Equal(0, Abiertos("temp/sincro.db"))
    End Sub

    <Fact>
    Public Sub CSincro_FichasInt_EnOrdenDatosYEliminarPorFicha()
        Dim xSincro As CSincro = NuevaSincro()
        ' The two contacts of f-1 must come back in exactly this order.
        Assert.Equal({"Ana Paz", "Luis Sosa"}, Columna(xSincro.FichasInt("f-1"), "contacto"))
        Dim xInt As CFichas.xFichaInt = xSincro.FichasIntDatos("i-3")
        Assert.Equal({"i-3", "f-2", "ACTOR", "Eva Roca", "-"}, {xInt.Id_fichaint, xInt.ficha_cab, xInt.tipo, xInt.nombre, xInt.observaciones})
        ' Deletion again goes by case file. Only i-3, attached to f-2, survives.
        Assert.True(xSincro.EliminarFichaInts("f-1"))
        Assert.Equal({"i-3"}, Sincro("fichas_int", "id_fichaint"))
        Assert.Equal(0, Abiertos("temp/sincro.db"))
    End Sub

    Private Function NuevosModelos() As CModelos
        Carpeta.Nueva()
        ' modcct.sql runs as one ExecuteNonQuery, so all of its statements go through in a single
        ' command. Both Using blocks close this setup connection before CModelos is built.
        Using xConex As New SQLiteConnection(New CBase().CadenadeConeccion("modcct"))
            xConex.Open()
            Using xCmd As New SQLiteCommand(File.ReadAllText(Programa("modcct.sql")), xConex)
                xCmd.ExecuteNonQuery()
            End Using
        End Using
        Return New CModelos
    End Function

    <Fact>
    Public Sub CModelos_BuscaPorCategoriaTodasYComienzo()
        Dim xModelos As CModelos = NuevosModelos()
        ' With an empty text, a named category returns all of its models in description order.
        ' "TODAS LAS CATEGORIAS" drops the category filter entirely.
        Assert.Equal({"Demanda por despido", "Intimacion al empleador"}, Columna(xModelos.ConvenioparaBusqueda("", "LABORAL"), "descripcion"))
        Assert.Equal({"Cedula de notificacion", "Demanda de alimentos", "Demanda por despido", "Denuncia penal", "Intimacion al empleador"},
                     Columna(xModelos.ConvenioparaBusqueda("", "TODAS LAS CATEGORIAS"), "descripcion"))
        Assert.Equal({"Demanda de alimentos", "Demanda por despido"}, Columna(xModelos.ConvenioparaBusqueda("Demanda", "TODAS LAS CATEGORIAS"), "descripcion"))
        Assert.Equal({"modelos/familia/alimentos.rtf"}, Columna(xModelos.ConvenioparaBusqueda("Dem", "FAMILIA"), "ruta"))
        ' "Demanda por despido" contains "despido" but nothing is returned. The text therefore
        ' matches only at the start of the description, as "Demanda" and "Dem" do above.
        Assert.Empty(Columna(xModelos.ConvenioparaBusqueda("despido", "TODAS LAS CATEGORIAS"), "descripcion"))
        Assert.Equal(0, Abiertos("bases/modcct.db"))
    End Sub

    <Fact>
    Public Sub CModelos_Categorias_SoloDeModelosOrdenadas()
        ' Categorias returns four names, sorted alphabetically.
        Assert.Equal({"CEDULAS", "FAMILIA", "LABORAL", "PENAL"}, Columna(NuevosModelos().Categorias(), "categoria"))
        Assert.Equal(0, Abiertos("bases/modcct.db"))
    End Sub

    Private Function NuevoCalendario() As CCalendario
        Carpeta.Nueva()
        Dim xDatos As New CSQLite
        xDatos.ArreglarCalendario()
        Dim xCal As New CCalendario
        ' The "O'Brien" description puts a quote into the data, and the third event is ANULADO.
        ' Both matter to the searches below.
        For Each xDato In {({"2026-01-10", "Audiencia preliminar", "Con O'Brien", "EN SEGUIMIENTO"}), ({"2026-01-11", "Vencimiento de plazo", "Audiencia", "EN SEGUIMIENTO"}),
                           ({"2026-01-12", "Audiencia anulada", "-", "ANULADO"})}
            ' Each event is saved through ActualizarEvento(False, …) with the same hours, ficha
            ' f-1 and alert flag. Only the date, title, description and estado vary.
            xCal.ActualizarEvento(False, New CCalendario.xEvento With {.fecha_desde = xDato(0), .fecha_hasta = xDato(0), .hora_desde = "9:00",
                .hora_hasta = "10:00", .titulo = xDato(1), .descripcion = xDato(2), .ficha_asociada = "f-1", .activar_alerta = "1", .estado = xDato(3)})
        Next
        Return xCal
    End Function

    <Fact>
    Public Sub CCalendario_BuscaAlComienzoYEnCualquierParte()
        Dim xCal As CCalendario = NuevoCalendario()
        ' "Audiencia anulada" also starts with "Aud" yet is missing from the result. So the
        ' ANULADO event is filtered out by its estado, not by its text.
        Assert.Equal({"Audiencia preliminar"}, Columna(xCal.EventoparaBusqueda("titulo", "Aud"), "titulo"))
        Assert.Empty(Columna(xCal.EventoparaBusqueda("titulo", "plazo"), "titulo"))
        ' The third argument True switches matching from the start of the field to anywhere in it.
        Assert.Equal({"Vencimiento de plazo"}, Columna(xCal.EventoparaBusqueda("titulo", "plazo", True), "titulo"))
        ' An empty text matched anywhere fits every description. Only the two non-ANULADO events
        ' come back.
        Assert.Equal({"Audiencia preliminar", "Vencimiento de plazo"}, Columna(xCal.EventoparaBusqueda("descripcion", "", True), "titulo"))
        ' A search text containing a quote still finds its event rather than breaking the query.
        Assert.Equal({"Audiencia preliminar"}, Columna(xCal.EventoparaBusqueda("descripcion", "O'Bri", True), "titulo"))
        Assert.Equal(0, Abiertos("bases/zallefen.db"))
    End Sub

    <Fact>
    Public Sub CCalendario_EliminarEvento_BorraSoloEse()
        Dim xCal As CCalendario = NuevoCalendario()
        ' Event ids are generated, so the id is read back from a search result.
        Dim xID As String = Columna(xCal.EventoparaBusqueda("titulo", "Venc"), "id_evento")(0)
        Assert.True(xCal.ExisteEvento(xID))
        Assert.True(xCal.EliminarEvento(xID))
        Assert.False(xCal.ExisteEvento(xID))
        Assert.Equal({"Audiencia preliminar", "Audiencia anulada"}, Consulta("usuario", "SELECT titulo FROM calendarios ORDER BY _id").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray)
        ' An id with no row still returns True, so True does not mean that a row was removed.
        Assert.True(xCal.EliminarEvento("ewu-NOEXISTE00"))
        Assert.Equal(0, Abiertos("bases/zallefen.db"))
    End Sub

End Class
