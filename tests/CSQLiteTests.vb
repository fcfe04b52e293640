Imports Xunit
Imports ZallefenDatos

Public Class CSQLiteTests

    <Fact>
    Public Sub PasosDeActualizacion_AgreganUnaVezYRellenan()
        Carpeta.Nueva()
        Dim xBase As New CBase
        ' One contact and one case exist before the steps, so the values the steps fill into
        ' existing rows can be checked.
        xBase.GrabarEnBase("INSERT INTO contactos (id_contacto, apellidos) VALUES ('c-1', 'Paz')")
        xBase.GrabarEnBase("INSERT INTO fichas_cab (id_fichacab, caratula) VALUES ('f-1', 'PAZ c/ SOSA')")
        Dim xDatos As New CSQLite
        Dim xPasos As New List(Of Func(Of Boolean)) From {
            AddressOf xDatos.CampoSincroContacto, AddressOf xDatos.CampoSincroFichasCab, AddressOf xDatos.CampoFueroFicha,
            AddressOf xDatos.CampoClasificacionContacto, AddressOf xDatos.TablaFichasIntervienen,
            AddressOf xDatos.ArreglarCalendario, AddressOf xDatos.CampoFechaMod}
        ' Each step succeeds once on the fresh schema and returns False when run again, because
        ' its change is already there.
        For Each xPaso In xPasos
            Assert.True(xPaso())
        Next
        For Each xPaso In xPasos
            Assert.False(xPaso())
        Next
        ' A repeat run fails on its first ALTER and keeps each case file's values.
        Assert.True(xDatos.CampoAvanceyAlertaFicha())
        ' Changing avance between the two runs shows that the repeat doesn't overwrite it.
        xBase.GrabarEnBase("UPDATE fichas_cab SET avance = 'FINALIZADO'")
        Assert.False(xDatos.CampoAvanceyAlertaFicha())

        Dim xFicha As DataRow = Consulta("usuario", "SELECT fuero, avance, alerta, alerta_m, fecha_mod FROM fichas_cab").Rows(0)
        ' Existing cases get fuero OTRO and alerta and alerta_m NO, while avance keeps the value
        ' set in between.
        Assert.Equal({"OTRO", "FINALIZADO", "NO", "NO"}, xFicha.ItemArray.Take(4).Select(Function(v) CStr(v)).ToArray)
        ' CampoFechaMod stamps existing cases with today's date.
        Assert.Equal(Now.Date, CDate(xFicha("fecha_mod")))
        ' The existing contact gets PERSONA FISICA. The tables created by the steps, fichas_int
        ' and calendarios, start empty.
        Assert.Equal("PERSONA FISICA", Consulta("usuario", "SELECT clasificacion FROM contactos").Rows(0)(0))
        Assert.Equal(0, Consulta("usuario", "SELECT * FROM fichas_int").Rows.Count)
        Assert.Equal(0, Consulta("usuario", "SELECT * FROM calendarios").Rows.Count)
    End Sub

End Class
