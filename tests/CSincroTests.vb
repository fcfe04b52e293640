Imports Xunit
Imports ZallefenDatos

Public Class CSincroTests

    ''' <summary>
    ''' Reads the codes in _id order from the sincro database.
    ''' </summary>
    Private Function Contactos() As String()
        Return Consulta("sincro", "SELECT id_contacto FROM contactos ORDER BY _id").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray
    End Function

    <Fact>
    Public Sub EliminarContactos_IDsEntreComillasSueltosYVacios()
        Carpeta.Nueva()
        Carpeta.Sincro(False)
        Dim xSincro As New CSincro
        ' An empty list deletes nothing and still reports success.
        Assert.True(xSincro.EliminarContactos(""))
        ' Sincro(False) left four contacts, one of them with a quote in its code.
        Assert.Equal({"c-1", "c-2", "c'3", "c-4"}, Contactos())
        ' A code may be quoted with its inner quote doubled. Text after the closing quote, spaces
        ' around a code and an empty last item are ignored, so c'3 and c-1 go.
        Assert.True(xSincro.EliminarContactos("'c''3' x, c-1 ,"))
        Assert.Equal({"c-2", "c-4"}, Contactos())
        ' A lone code with a leading space is trimmed before it is matched.
        Assert.True(xSincro.EliminarContactos(" c-4"))
        Assert.Equal({"c-2"}, Contactos())
    End Sub

    <Fact>
    Public Sub ContactoResumenYDatosdeContacto()
        Carpeta.Nueva()
        Carpeta.Sincro(False)
        Dim xSincro As New CSincro
        Dim xResumen = xSincro.ContactoResumen().Tables(0).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Nombres"))).ToArray
        ' Nombres in the summary is surname, a comma, then first names.
        Assert.Equal({"Paz, Ana", "Sosa, Luis", "Roca, Eva"}, xResumen)
        Dim xCont As CContactos.xContacto = xSincro.DatosdeContacto("c'3")
        Assert.Equal({"c'3", "Eva", "Roca", "Tandil", "7000", "DNI", "22555666", "ACTIVO"}, {xCont.ID_Contacto, xCont.Nombres, xCont.Apellidos, xCont.Ciudad, xCont.CodPostal, xCont.TipoDoc, xCont.NroDoc, xCont.Estado})
        ' An unknown code gives an empty structure whose ID_Contacto is Nothing.
        Assert.Null(xSincro.DatosdeContacto("no-existe").ID_Contacto)
        Assert.Equal(0, Abiertos("temp/sincro.db"))
    End Sub

End Class
