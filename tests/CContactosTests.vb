Imports Xunit
Imports ZallefenDatos

Public Class CContactosTests

    ''' <summary>A fresh folder after FrmSplash's step that adds clasificacion, with three contacts.</summary>
    Private Function Preparar() As CContactos
        Carpeta.Nueva()
        ' Only the schema change matters here, so the CSQLite instance is thrown away at once.
        Call New CSQLite().CampoClasificacionContacto()
        Dim xDatos As New CContactos
        ' Each entry is apellidos|nombres|direccion|nro_doc. The values are chosen so that every
        ' search below picks a different subset.
        For Each xFila In {"Paz|Ana|Calle Sol 1|20111", "Sosa|Luis|Av. Paz 2|21333", "Bravo|Eva|Calle Luna 3|22555"}
            Dim xP = xFila.Split("|"c)
            Assert.True(xDatos.ActualizarContacto(False, New CContactos.xContacto With {.Apellidos = xP(0), .Nombres = xP(1), .Direccion = xP(2), .NroDoc = xP(3), .Estado = "ACTIVO"}))
        Next
        Return xDatos
    End Function

    ''' <summary>
    ''' Joins the surnames in row order, so each comparison also checks sorting.
    ''' </summary>
    Private Function Apellidos(ByVal xfDs As DataSet) As String
        Return String.Join(",", xfDs.Tables(0).Rows.Cast(Of DataRow).Select(Function(r) r("apellidos").ToString))
    End Function

    <Fact>
    Public Sub ContactosparaBusqueda_PorCampoInicioIntrinsecoRangoYVacio()
        Dim xDatos = Preparar()
        ' The search result always has 13 columns, whatever the filter.
        Assert.Equal(13, xDatos.ContactosparaBusqueda("Apellidos", "", True, False).Tables(0).Columns.Count)
        ' Empty text lists every active contact, sorted by surname.
        Assert.Equal("Bravo,Paz,Sosa", Apellidos(xDatos.ContactosparaBusqueda("Apellidos", "", True, False)))
        ' With the third argument True the text matches anywhere: "o" finds Bravo and Sosa but not
        ' Paz.
        Assert.Equal("Bravo,Sosa", Apellidos(xDatos.ContactosparaBusqueda("Apellidos", "o", True, False)))
        ' With False only a prefix matches: "pa" finds Paz, and Bravo and Sosa are left out.
        Assert.Equal("Paz", Apellidos(xDatos.ContactosparaBusqueda("Apellidos", "pa", False, False)))
        ' Dirección searches the address, so "paz" finds Sosa through "Av. Paz 2", not the surname
        ' Paz.
        Assert.Equal("Sosa", Apellidos(xDatos.ContactosparaBusqueda("Dirección", "paz", True, False)))
        ' The prefix 213 matches only Sosa's 21333.
        Assert.Equal("Sosa", Apellidos(xDatos.ContactosparaBusqueda("Documento", "213", False, False)))
        ' With the fourth argument True the text is a letter range: "a-b" keeps surnames starting
        ' with A or B, and "o-p" those with O or P. The field name is lower case here and still
        ' works.
        Assert.Equal("Bravo", Apellidos(xDatos.ContactosparaBusqueda("apellidos", "a-b", False, True)))
        Assert.Equal("Paz", Apellidos(xDatos.ContactosparaBusqueda("apellidos", "o-p", False, True)))
    End Sub

    <Fact>
    Public Sub EliminarContacto_LoOcultaDeLaBusqueda()
        Dim xDatos = Preparar()
        Dim xID = Consulta("usuario", "SELECT id_contacto FROM contactos WHERE apellidos = 'Paz'").Rows(0)(0).ToString
        Assert.True(xDatos.EliminarContacto(xID))
        Assert.Equal("Bravo,Sosa", Apellidos(xDatos.ContactosparaBusqueda("Apellidos", "", True, False)))
        ' Deleting only sets estado to ELIMINADO. The row stays readable by code while searches
        ' skip it.
        Assert.Equal("ELIMINADO", xDatos.DatosdeContacto(xID).Estado)
    End Sub

    <Fact>
    Public Sub ActualizarContacto_InsertaConCodigoNuevoYLuegoModifica()
        Dim xDatos = Preparar()
        Dim xID = Consulta("usuario", "SELECT id_contacto FROM contactos WHERE apellidos = 'Sosa'").Rows(0)(0).ToString
        ' Each insert generates its own cwu- code, so the three contacts end up with three
        ' distinct codes.
        Assert.StartsWith("cwu-", xID)
        Assert.Equal(3, Consulta("usuario", "SELECT DISTINCT id_contacto FROM contactos").Rows.Count)
        Dim xC = xDatos.DatosdeContacto(xID)
        xC.Ciudad = "Tandil"
        xC.Clasificacion = "PERSONA JURIDICA"
        ' The whole record read back is written again, so untouched fields such as Nombres keep
        ' their values and no row is added.
        Assert.True(xDatos.ActualizarContacto(True, xC))
        Assert.Equal("Tandil|PERSONA JURIDICA|Luis", xDatos.DatosdeContacto(xID).Ciudad & "|" & xDatos.DatosdeContacto(xID).Clasificacion & "|" & xDatos.DatosdeContacto(xID).Nombres)
        Assert.Equal(3, Consulta("usuario", "SELECT * FROM contactos").Rows.Count)
    End Sub

End Class
