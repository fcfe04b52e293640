Imports System.IO
Imports System.Data.SQLite
Imports Xunit
Imports ZallefenDatos

Public Class CBaseTests

    <Fact>
    Public Sub GrabarEnBase_EscribeEnLaBaseCifrada()
        ' CBase's paths are relative, so each test switches to a fresh working folder and builds
        ' zallefen.db there before creating its own CBase.
        Carpeta.Nueva()
        Dim xBase As New CBase
        Assert.True(xBase.GrabarEnBase("INSERT INTO contactos (id_contacto, apellidos) VALUES ('c-9', 'Paz')"))
        Assert.Equal("Paz", Consulta("usuario", "SELECT apellidos FROM contactos WHERE id_contacto = 'c-9'").Rows(0)(0))
        ' A statement on a table that doesn't exist returns False instead of throwing.
        Assert.False(xBase.GrabarEnBase("INSERT INTO tabla_que_no_existe VALUES (1)"))
        ' Abiertos reaching zero means both statements let go of the file, the failed one
        ' included.
        Assert.Equal(0, Abiertos("bases/zallefen.db"))
        ' A bare connection string, without what CadenadeConeccion adds, can't read the file,
        ' which shows that GrabarEnBase wrote it encrypted.
        Using xConex As New SQLiteConnection("Data Source=bases/zallefen.db;Version=3;")
            xConex.Open()
            Dim xCmd As New SQLiteCommand("SELECT count(*) FROM contactos", xConex)
            Assert.ThrowsAny(Of SQLiteException)(Function() xCmd.ExecuteScalar())
        End Using
    End Sub

    <Fact>
    Public Sub SincroPrep_QuitaLaClaveYAnotaLaFecha()
        Carpeta.Nueva()
        Carpeta.Sincro(True)
        ' Sincro(True) encrypted temp/sincro.db with CBase's password, and the sincro connection
        ' string can't open it yet.
        Assert.ThrowsAny(Of SQLiteException)(Function() Consulta("sincro", "SELECT * FROM REV"))
        Dim xBase As New CBase
        xBase.SincroPrep("")
        ' After SincroPrep, the same connection string opens the file, and REV holds one row whose
        ' FECHA is today as CStr formats Now.Date.
        Dim xRev As DataTable = Consulta("sincro", "SELECT FECHA FROM REV")
        Assert.Equal(1, xRev.Rows.Count)
        Assert.Equal(CStr(Now.Date), xRev.Rows(0)(0))
        Assert.True(xBase.GrabarEnSincro("DELETE FROM contactos WHERE id_contacto = 'c-1'"))
        ' A failed statement, and SincroPrep once the password is gone, leave the file closed.
        Assert.False(xBase.GrabarEnSincro("DELETE FROM tabla_que_no_existe"))
        xBase.SincroPrep("")
        Assert.Equal(0, Abiertos("temp/sincro.db"))
    End Sub

End Class
