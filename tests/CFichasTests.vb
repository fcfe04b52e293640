Imports System.IO
Imports Xunit
Imports ZallefenDatos

Public Class CFichasTests

    ''' <summary>A fresh folder after FrmSplash's database upgrade steps (CSQLite), with one case file.</summary>
    Private Function Preparar(ByRef xfCab As CFichas.xFichaCab) As CFichas
        Carpeta.Actualizada()
        Dim xDatos As New CFichas
        xfCab = New CFichas.xFichaCab With {.caratula = "PAZ c/ SOSA s/ DAÑOS", .expediente = "123/2026", .estado = "ACTIVO", .avance = "EN TRAMITE"}
        ' The generated code comes back in the structure passed in, which is how the tests learn
        ' Id_fichacab.
        Assert.True(xDatos.ActualizarCabFicha(False, xfCab))
        Return xDatos
    End Function

    <Fact>
    Public Sub Ficha_CabeceraYRenglonesGuardadosYLeidos()
        Dim xCab As CFichas.xFichaCab
        Dim xDatos = Preparar(xCab)
        Assert.StartsWith("fwu-", xCab.Id_fichacab)
        xCab.juzgado = "Civil 3"
        ' With True the row is found by Id_fichacab. The expediente written at insert is still
        ' there after the update.
        Assert.True(xDatos.ActualizarCabFicha(True, xCab))
        Assert.Equal("Civil 3|123/2026", xDatos.DatosdeFicha(xCab.Id_fichacab).juzgado & "|" & xDatos.DatosdeFicha(xCab.Id_fichacab).expediente)
        ' "SOSA" appears only in the caratula, and that is enough for the search to find the case.
        Assert.Equal(xCab.Id_fichacab, xDatos.FichasparaBusqueda("SOSA").Tables(0).Rows(0)("id_fichacab"))
        Dim xDet As New CFichas.xFichaDet With {.ficha_cab = xCab.Id_fichacab, .tipo = "ESCRITO", .descripcion = "Demanda", .estado = "ACTIVO", .url = "demanda"}
        Assert.True(xDatos.ActualizarDetFicha(False, xDet))
        ' The same line is saved again, still as an insert, but with estado ELIMINADO.
        ' RenglonesFicha skips it, so exactly one line is listed.
        xDet.estado = "ELIMINADO"
        Assert.True(xDatos.ActualizarDetFicha(False, xDet))
        Assert.Equal("demanda", xDatos.RenglonesFicha(xCab.Id_fichacab).Tables(0).Rows.Cast(Of DataRow).Single()("url"))
    End Sub

    <Fact>
    Public Sub ActualizarIntFicha_ParticipanteGuardadoYListado()
        Dim xCab As CFichas.xFichaCab
        Dim xDatos = Preparar(xCab)
        ' PersonasFicha shows the participant's tipo under clasificacion and nombre under
        ' contacto, with a generated iwu- code.
        Assert.True(xDatos.ActualizarIntFicha(False, New CFichas.xFichaInt With {.ficha_cab = xCab.Id_fichacab, .tipo = "CLIENTE", .nombre = "Ana Paz", .estado = "ACTIVO"}, "NC"))
        Dim xFila = xDatos.PersonasFicha(xCab.Id_fichacab).Tables(0).Rows.Cast(Of DataRow).Single()
        Assert.Equal("CLIENTE|Ana Paz", xFila("clasificacion") & "|" & xFila("contacto"))
        Assert.StartsWith("iwu-", xFila("id_fichaint").ToString)
    End Sub

    <Fact>
    Public Sub LlenarIdsFichasDet_DaCodigosUnicosALosVacios()
        Dim xCab As CFichas.xFichaCab
        Dim xDatos = Preparar(xCab)
        ' One line has an empty code, one has a NULL code, and one has its own code d-1.
        Call New CBase().GrabarEnBase("INSERT INTO fichas_det (id_fichadet, ficha_cab) VALUES ('', 'f'), (NULL, 'f'), ('d-1', 'f')")
        Assert.True(xDatos.LlenarIdsFichasDet())
        Dim xIds = Consulta("usuario", "SELECT DISTINCT id_fichadet FROM fichas_det WHERE id_fichadet LIKE 'dwu-%'")
        ' The two missing codes become two distinct dwu- codes, and d-1 is left as it was.
        Assert.Equal(2, xIds.Rows.Count)
        Assert.Equal(1, Consulta("usuario", "SELECT * FROM fichas_det WHERE id_fichadet = 'd-1'").Rows.Count)
    End Sub

    <Fact>
    Public Sub ActualizarFichasSinMov_MarcaLasQuietasDesdeSeisMeses()
        Dim xCab As CFichas.xFichaCab
        Dim xDatos = Preparar(xCab)
        ' A case still EN TRAMITE and last changed in 2001 is marked. The case saved in Preparar
        ' keeps EN TRAMITE.
        Call New CBase().GrabarEnBase("INSERT INTO fichas_cab (id_fichacab, avance, fecha_mod) VALUES ('f-vieja', 'EN TRAMITE', '2001-01-01')")
        Assert.True(xDatos.ActualizarFichasSinMov())
        Assert.Equal("SIN MOVIMIENTO", Consulta("usuario", "SELECT avance FROM fichas_cab WHERE id_fichacab = 'f-vieja'").Rows(0)(0))
        Assert.Equal("EN TRAMITE", xDatos.DatosdeFicha(xCab.Id_fichacab).avance)
    End Sub

    <Fact>
    Public Sub VerificacionDeDirectorios_FichasYConvenios()
        Dim xCab As CFichas.xFichaCab
        Dim xDatos = Preparar(xCab)
        ' A folder named by the row's _id is renamed to the case's id_fichacab, and the files
        ' inside move with it.
        Dim xFila = Consulta("usuario", "SELECT _id FROM fichas_cab").Rows(0)(0).ToString
        Directory.CreateDirectory("fichas/" & xFila)
        File.WriteAllText("fichas/" & xFila & "/demanda.fjs", "x")
        Assert.True(xDatos.RenombrarDirFichas())
        Assert.True(File.Exists("fichas/" & xCab.Id_fichacab & "/demanda.fjs"))
        ' The convenios folder must exist in the working folder afterwards.
        Call New CConvenios().VerificarDirectorioConvenios()
        Assert.True(Directory.Exists("convenios"))
    End Sub

End Class
