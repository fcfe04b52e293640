Imports Xunit
Imports ZallefenDatos

Public Class CCalendarioTests

    ''' <summary>
    ''' Every event starts on 2026-01-10, and each test varies its end date, alert flag and state.
    ''' The apostrophe in the description checks that quoting survives the write and the read back.
    ''' </summary>
    Private Function Evento(ByVal xfTitulo As String, ByVal xfHasta As String, ByVal xfAlerta As String, Optional ByVal xfEstado As String = "EN SEGUIMIENTO") As CCalendario.xEvento
        Return New CCalendario.xEvento With {.fecha_desde = "2026-01-10", .fecha_hasta = xfHasta, .hora_desde = "9:00", .hora_hasta = "10:00",
            .titulo = xfTitulo, .descripcion = "Audiencia de O'Brien", .ficha_asociada = "f-1", .activar_alerta = xfAlerta, .estado = xfEstado}
    End Function

    ''' <summary>
    ''' Keeps row order, so comparisons check order as well as content.
    ''' </summary>
    Private Function Titulos(ByVal xfDatos As DataSet) As String()
        Return xfDatos.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("titulo"))).ToArray
    End Function

    ''' <summary>
    ''' ArreglarCalendario runs on the base schema before any event is written, because the tests
    ''' read and write the calendarios table.
    ''' </summary>
    Private Function Nueva() As CCalendario
        Carpeta.Nueva()
        Dim xDatos As New CSQLite
        xDatos.ArreglarCalendario()
        Return New CCalendario
    End Function

    <Fact>
    Public Sub ActualizarEvento_InsertaConCodigoGeneradoYModifica()
        Dim xCal As CCalendario = Nueva()
        ' An insert (False) ignores Id_Evento and generates the code itself, so the code is read
        ' back from the search.
        Assert.True(xCal.ActualizarEvento(False, Evento("Audiencia", "2026-01-10", "True")))
        Dim xID As String = CStr(xCal.EventoparaBusqueda().Tables(0).Rows(0)("id_evento"))
        ' A generated code is "ewu-" plus exactly ten digits or capital letters.
        Assert.Matches("^ewu-[0-9A-Z]{10}$", xID)
        Dim xLeido As CCalendario.xEvento = xCal.DatosdeEvento(xID)
        Assert.Equal("Audiencia de O'Brien", xLeido.descripcion)
        ' The flag given as "True" is stored and read back as "1".
        Assert.Equal("1", xLeido.activar_alerta)
        Dim xCambio As CCalendario.xEvento = Evento("Audiencia preliminar", "2026-01-11", "0")
        xCambio.Id_Evento = xID
        ' With True the row is found by Id_Evento and changed in place, so the search still
        ' returns one event, now retitled.
        Assert.True(xCal.ActualizarEvento(True, xCambio))
        Assert.Equal({"Audiencia preliminar"}, Titulos(xCal.EventoparaBusqueda()))
        ' An alert flag that is not a number or True/False is refused, with the error's message.
        Ui.Mensajes.Clear()
        Assert.False(Ui.Hacer(Function() xCal.ActualizarEvento(False, Evento("Sin alerta", "2026-01-10", ""))))
        Assert.Equal({"activar_alerta"}, Ui.Mensajes)
        ' The refused insert also releases the database file.
        Assert.Equal(0, Abiertos("bases/zallefen.db"))
    End Sub

    <Fact>
    Public Sub EventosAlertas_SoloVencidosEnSeguimientoConAlerta()
        Dim xCal As CCalendario = Nueva()
        xCal.ActualizarEvento(False, Evento("Vencido", "2026-01-10", "1"))
        xCal.ActualizarEvento(False, Evento("Futuro", "2026-02-01", "1"))
        xCal.ActualizarEvento(False, Evento("Sin alerta", "2026-01-09", "0"))
        xCal.ActualizarEvento(False, Evento("Finalizado", "2026-01-09", "1", "FINALIZADO"))
        ' Taking "now" as 2026-01-10 12:00, only Vencido qualifies: Futuro ends on 2026-02-01, Sin
        ' alerta has flag 0, and Finalizado is not EN SEGUIMIENTO.
        Dim xAlertas As DataSet = xCal.EventosAlertas("2026-01-10", "12:00")
        Assert.Equal({"Vencido"}, Titulos(xAlertas))
        ' Finalizing the one alerted event takes it out of the next alert query.
        Assert.True(xCal.FinalizarEvento(CStr(xAlertas.Tables(0).Rows(0)("id_evento"))))
        Assert.Empty(Titulos(xCal.EventosAlertas("2026-01-10", "12:00")))
        Assert.Equal(0, Abiertos("bases/zallefen.db"))
    End Sub

    <Fact>
    Public Sub LlenarIdsEvento_DaCodigoALosVacios()
        Dim xCal As CCalendario = Nueva()
        Dim xBase As New CBase
        ' Inserted are one NULL code, one empty code and one code already set. Only the first two
        ' should get new codes.
        xBase.GrabarEnBase("INSERT INTO calendarios (titulo, id_evento) VALUES ('a', NULL), ('b', ''), ('c', 'ewu-PROPIO00000')")
        Assert.True(xCal.LlenarIdsEvento())
        ' Reading in _id order lets the third row's own code be checked by position.
        Dim xIDs = Consulta("usuario", "SELECT id_evento FROM calendarios ORDER BY _id").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToList
        Assert.Equal("ewu-PROPIO00000", xIDs(2))
        ' The pattern allows eleven characters because the preset code has eleven after the
        ' prefix. Generated codes have ten, as checked above.
        Assert.All(xIDs, Sub(x) Assert.Matches("^ewu-[0-9A-Z]{10,11}$", x))
        Assert.Equal(3, xIDs.Distinct.Count)
        Assert.Equal(0, Abiertos("bases/zallefen.db"))
    End Sub

    <Fact>
    Public Sub MigrarEventos_CopiaLaTablaVieja()
        Dim xCal As CCalendario = Nueva()
        Dim xBase As New CBase
        ' The table is named in the singular, and its columns follow the order of the VALUES list
        ' below.
        xBase.GrabarEnBase("CREATE TABLE calendario (fecha_desde DATE, fecha_hasta DATE, hora_desde TEXT, hora_hasta TEXT, titulo TEXT, descripcion TEXT, estado TEXT, ficha_asociada TEXT, activar_alerta TEXT, id_evento TEXT, tipo TEXT)")
        xBase.GrabarEnBase("INSERT INTO calendario VALUES ('2025-05-02', '2025-05-02', '8:00', '9:00', 'Viejo', '-', 'EN SEGUIMIENTO', '', '1', 'ewu-VIEJO00000', 'EVENTO')")
        ' The old row lands in calendarios with its id_evento kept, and the old table is left
        ' behind as calendario_old.
        Assert.True(xCal.MigrarEventos())
        Assert.Equal("Viejo", xCal.DatosdeEvento("ewu-VIEJO00000").titulo)
        Assert.Equal(1, Consulta("usuario", "SELECT * FROM calendario_old").Rows.Count)
        ' Calendario was renamed by the first run, so a second run returns False.
        Assert.False(xCal.MigrarEventos())
    End Sub

End Class
