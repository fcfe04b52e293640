Imports System.IO
Imports System.Data.SQLite
Imports System.Runtime.InteropServices
Imports ZallefenDatos

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program's data paths are relative to the working folder, so each test starts in a fresh
''' one holding bases/ and temp/, with zallefen.db made from the program's schema through CBase.
''' </summary>
Public Module Carpeta

    Public Function Nueva() As String
        Dim xDir As String = Path.Combine(Path.GetTempPath(), "zallefen-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Path.Combine(xDir, "bases"))
        Directory.CreateDirectory(Path.Combine(xDir, "temp"))
        Directory.SetCurrentDirectory(xDir)
        Dim xBase As New CBase
        xBase.GrabarEnBase(File.ReadAllText(Programa("bases/zallefen.sql")))
        Return xDir
    End Function

    ''' <summary>A fresh folder after FrmSplash's database upgrade steps (CSQLite), as the program has it.</summary>
    Public Sub Actualizada()
        Nueva()
        Dim xDatos As New CSQLite
        xDatos.CampoSincroContacto() : xDatos.CampoSincroFichasCab() : xDatos.CampoFueroFicha() : xDatos.CampoClasificacionContacto()
        xDatos.TablaFichasIntervienen() : xDatos.CampoAvanceyAlertaFicha() : xDatos.ArreglarCalendario() : xDatos.CampoFechaMod()
    End Sub

    ''' <summary>A file of the build's output folder.</summary>
    Public Function Programa(ByVal xfRuta As String) As String
        Return Path.Combine(Path.GetDirectoryName(GetType(CBase).Assembly.Location), xfRuta)
    End Function

    ''' <summary>
    ''' Makes temp/sincro.db from examples/sincro.sql, plain or encrypted with CBase's password (CBase
    ''' writes it as zallefen.db, which is set aside meanwhile).
    ''' </summary>
    Public Sub Sincro(ByVal xfCifrada As Boolean)
        Dim xSql As String = File.ReadAllText(Programa("sincro.sql"))
        Dim xBase As New CBase
        If Not xfCifrada Then
            xBase.GrabarEnSincro(xSql)
            Return
        End If
        File.Move("bases/zallefen.db", "bases/zallefen.db.aparte")
        xBase.GrabarEnBase(xSql)
        File.Move("bases/zallefen.db", "temp/sincro.db")
        File.Move("bases/zallefen.db.aparte", "bases/zallefen.db")
    End Sub

    <DllImport("libc", EntryPoint:="readlink")>
    Private Function LeerEnlace(ByVal xfRuta As String, ByVal xfDestino() As Byte, ByVal xfLargo As IntPtr) As IntPtr
    End Function

    ''' <summary>How many files this process holds open on xfArchivo (its links in /proc/self/fd).</summary>
    Public Function Abiertos(ByVal xfArchivo As String) As Integer
        Dim xRuta As String = Path.GetFullPath(xfArchivo)
        Dim xDestino(4095) As Byte
        Return Directory.GetFiles("/proc/self/fd").Count(Function(f)
                                                              Dim xLargo As Integer = LeerEnlace(f, xDestino, New IntPtr(xDestino.Length)).ToInt32
                                                              Return xLargo > 0 AndAlso Text.Encoding.UTF8.GetString(xDestino, 0, xLargo) = xRuta
                                                          End Function)
    End Function

    ''' <summary>Runs a query on the database that CBase names xfTipo and returns its rows.</summary>
    Public Function Consulta(ByVal xfTipo As String, ByVal xfSql As String) As DataTable
        Dim xTabla As New DataTable
        Using xConex As New SQLiteConnection(New CBase().CadenadeConeccion(xfTipo))
            xConex.Open()
            Using xDA As New SQLiteDataAdapter(xfSql, xConex)
                xDA.Fill(xTabla)
            End Using
        End Using
        Return xTabla
    End Function

End Module
