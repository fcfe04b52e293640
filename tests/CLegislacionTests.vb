Imports System.IO
Imports System.Data.SQLite
Imports Xunit
Imports ZallefenDatos

Public Class CLegislacionTests

    ''' <summary>A fresh folder whose bases/info.db holds two laws, one with its PDF.</summary>
    Private Sub Preparar()
        Carpeta.Nueva()
        ' Only l-1 carries bytes in pdf, l-2 has NULL, and c-1 is a CODIGO row that the LEY
        ' searches must skip.
        Using xConex As New SQLiteConnection(New CBase().CadenadeConeccion("leyes"))
            xConex.Open()
            Dim xCmd As New SQLiteCommand("CREATE TABLE legislacion (id TEXT, tipo TEXT, nro TEXT, pdf BLOB); " _
                & "INSERT INTO legislacion VALUES ('l-1', 'LEY', '20744', @pdf), ('l-2', 'LEY', '24013', NULL), ('c-1', 'CODIGO', 'CODIGO_CIVIL', NULL)", xConex)
            ' Binding the bytes as a parameter stores them as a BLOB that can later be compared
            ' byte for byte.
            xCmd.Parameters.AddWithValue("@pdf", New Byte() {37, 80, 68, 70})
            xCmd.ExecuteNonQuery()
        End Using
    End Sub

    <Fact>
    Public Sub LegislacionparaBusqueda_PorTipoYTexto()
        Preparar()
        ' LEY with "07" matches only nro 20744. The result has rowid, tipo, nro and id, and no pdf
        ' column.
        Dim xTabla = New CLegislacion().LegislacionparaBusqueda("LEY", "07")
        Assert.Equal("rowid,tipo,nro,id", String.Join(",", xTabla.Tables(0).Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
        Assert.Equal("l-1", xTabla.Tables(0).Rows.Cast(Of DataRow).Single()("id"))
        ' "4" is found in both LEY numbers, and the CODIGO row is still left out.
        Assert.Equal(2, New CLegislacion().LegislacionparaBusqueda("LEY", "4").Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub GenerarTemp_EscribeElPdfOFalsoSinDocumento()
        Preparar()
        Dim xDatos As New CLegislacion
        ' The stored bytes are written unchanged to temp.pdf in the working folder. An unknown id
        ' and a law with a NULL pdf both return False.
        Assert.True(xDatos.GenerarTemp("l-1"))
        Assert.Equal(New Byte() {37, 80, 68, 70}, File.ReadAllBytes("temp.pdf"))
        Assert.False(xDatos.GenerarTemp("no-existe"))
        Assert.False(xDatos.GenerarTemp("l-2"))
    End Sub

End Class
