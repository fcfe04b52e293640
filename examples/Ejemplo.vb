Imports System.IO
Imports System.Data.SQLite
Imports ZallefenDatos

''' <summary>
''' Example of the ZallefenDatos calls that no screen makes. It prepares the working folder trabajo/
''' beside the program (an encrypted temp/sincro.db from sincro.sql, bases/modcct.db from modcct.sql
''' and bases/zallefen.db from the program's schema), calls each one and prints what comes back.
''' Arguments, all optional: usuario password contacto ficha categoria texto. CLogin and CSistema
''' reach the web service (the stand-in server here).
''' </summary>
Module Ejemplo
    Private xArgs() As String

    Sub Main(ByVal xfArgs() As String)
        xArgs = xfArgs
        Dim xUsuario As String = Valor(0, "abogado")
        Dim xPassword As String = Valor(1, "clave123")
        Dim xContacto As String = Valor(2, "c-1")
        Dim xFicha As String = Valor(3, "f-1")
        Dim xCategoria As String = Valor(4, "LABORAL")
        Dim xTexto As String = Valor(5, "Demanda")
        Preparar()
        Console.WriteLine("Carpeta de trabajo: " & Directory.GetCurrentDirectory())

        ' sincro.db: SincroPrep removes its password, which the CSincro reads need.
        Dim xBase As New CBase
        xBase.SincroPrep("")
        Mostrar("CBase.GrabarEnSincro", xBase.GrabarEnSincro("UPDATE contactos SET sincro = 'SI'"))
        Dim xSincro As New CSincro
        Mostrar("CSincro.ContactoResumen", xSincro.ContactoResumen())
        Mostrar("CSincro.DatosdeContacto(" & xContacto & ")", xSincro.DatosdeContacto(xContacto))
        Mostrar("CSincro.FichaResumen", xSincro.FichaResumen())
        Mostrar("CSincro.FichasCabDatos(" & xFicha & ")", xSincro.FichasCabDatos(xFicha))
        Dim xDets As DataSet = xSincro.FichasDet(xFicha)
        Mostrar("CSincro.FichasDet(" & xFicha & ")", xDets)
        For Each xFila As DataRow In xDets.Tables(0).Rows
            Mostrar("CSincro.FichasDetDatos(" & xFila("id_fichadet") & ")", xSincro.FichasDetDatos(xFila("id_fichadet")))
        Next
        Dim xInts As DataSet = xSincro.FichasInt(xFicha)
        Mostrar("CSincro.FichasInt(" & xFicha & ")", xInts)
        For Each xFila As DataRow In xInts.Tables(0).Rows
            Mostrar("CSincro.FichasIntDatos(" & xFila("id_fichaint") & ")", xSincro.FichasIntDatos(xFila("id_fichaint")))
        Next
        Mostrar("CSincro.EliminarFichaDets(" & xFicha & ")", xSincro.EliminarFichaDets(xFicha))
        Mostrar("CSincro.EliminarFichaInts(" & xFicha & ")", xSincro.EliminarFichaInts(xFicha))
        Mostrar("CSincro.EliminarFichaCabs(" & xFicha & ")", xSincro.EliminarFichaCabs(xFicha))
        Mostrar("CSincro.EliminarContactos(" & xContacto & ")", xSincro.EliminarContactos(xContacto))
        Mostrar("CSincro.FichaResumen", xSincro.FichaResumen())
        Mostrar("CSincro.ContactoResumen", xSincro.ContactoResumen())

        Dim xModelos As New CModelos
        Mostrar("CModelos.Categorias", xModelos.Categorias())
        Mostrar("CModelos.ConvenioparaBusqueda(" & xTexto & ", " & xCategoria & ")", xModelos.ConvenioparaBusqueda(xTexto, xCategoria))

        ' calendarios is made by the upgrade step ArreglarCalendario.
        Dim xDatos As New CSQLite
        Mostrar("CSQLite.ArreglarCalendario", xDatos.ArreglarCalendario())
        Dim xCal As New CCalendario
        Dim xEvento As New CCalendario.xEvento With {.fecha_desde = Now.ToString("yyyy-MM-dd"), .fecha_hasta = Now.ToString("yyyy-MM-dd"),
            .hora_desde = "9:00", .hora_hasta = "10:00", .titulo = "Audiencia", .descripcion = "Audiencia de la ficha " & xFicha,
            .ficha_asociada = xFicha, .activar_alerta = "1", .estado = "EN SEGUIMIENTO"}
        Mostrar("CCalendario.ActualizarEvento(nuevo)", xCal.ActualizarEvento(False, xEvento))
        Dim xEventos As DataSet = xCal.EventoparaBusqueda("titulo", "Aud")
        Mostrar("CCalendario.EventoparaBusqueda(titulo, Aud)", xEventos)
        Mostrar("CCalendario.EventoparaBusqueda(descripcion, " & xFicha & ", en cualquier parte)", xCal.EventoparaBusqueda("descripcion", xFicha, True))
        xEvento.Id_Evento = xEventos.Tables(0).Rows(0)("id_evento")
        Mostrar("CCalendario.ExisteEvento(" & xEvento.Id_Evento & ")", xCal.ExisteEvento(xEvento.Id_Evento))
        xEvento.titulo = "Audiencia preliminar"
        Mostrar("CCalendario.ActualizarEvento(modifica)", xCal.ActualizarEvento(True, xEvento))
        Mostrar("CCalendario.DatosdeEvento(" & xEvento.Id_Evento & ")", xCal.DatosdeEvento(xEvento.Id_Evento))
        Mostrar("CCalendario.EliminarEvento(" & xEvento.Id_Evento & ")", xCal.EliminarEvento(xEvento.Id_Evento))
        Mostrar("CCalendario.ExisteEvento(" & xEvento.Id_Evento & ")", xCal.ExisteEvento(xEvento.Id_Evento))

        ' The stored user is written by a successful Login. A refusal shows a message box, which
        ' throws when there is no display: the cause is printed.
        Dim xLogin As New CLogin
        Try
            Mostrar("CLogin.Login(" & xUsuario & ")", xLogin.Login(xUsuario, xPassword))
        Catch ex As Exception
            Mostrar("CLogin.Login(" & xUsuario & ") error", ex.GetBaseException.Message)
        End Try
        Mostrar("CLogin.ObtenerID", xLogin.ObtenerID())
        Mostrar("CLogin.ObtenerUsuario", xLogin.ObtenerUsuario())
        Mostrar("CLogin.ObtenerPassword", xLogin.ObtenerPassword())
        Mostrar("CSistema.Sistema(zallefen, 181)", New CSistema().Sistema("zallefen", 181))
        Mostrar("CSQLite.CrearBaseNueva", xDatos.CrearBaseNueva())
    End Sub

    Private Function Valor(ByVal xfPos As Integer, ByVal xfDefecto As String) As String
        Return If(xArgs.Length > xfPos, xArgs(xfPos), xfDefecto)
    End Function

    ''' <summary>Makes trabajo/ afresh and sets it as the current directory.</summary>
    Private Sub Preparar()
        Dim xPrograma As String = AppDomain.CurrentDomain.BaseDirectory
        Dim xDir As String = Path.Combine(xPrograma, "trabajo")
        If Directory.Exists(xDir) Then Directory.Delete(xDir, True)
        Directory.CreateDirectory(Path.Combine(xDir, "bases"))
        Directory.CreateDirectory(Path.Combine(xDir, "temp"))
        Directory.SetCurrentDirectory(xDir)
        ' CBase writes zallefen.db encrypted: the sincro SQL is written there first and moved.
        Dim xBase As New CBase
        xBase.GrabarEnBase(File.ReadAllText(Path.Combine(xPrograma, "sincro.sql")))
        File.Move("bases/zallefen.db", "temp/sincro.db")
        xBase.GrabarEnBase(File.ReadAllText(Path.Combine(xPrograma, "bases/zallefen.sql")))
        Using xConex As New SQLiteConnection(xBase.CadenadeConeccion("modcct"))
            xConex.Open()
            Using xCmd As New SQLiteCommand(File.ReadAllText(Path.Combine(xPrograma, "modcct.sql")), xConex)
                xCmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>Prints a value, the rows of a DataSet's first table or the fields of a structure.</summary>
    Private Sub Mostrar(ByVal xfTitulo As String, ByVal xfValor As Object)
        If TypeOf xfValor Is DataSet Then
            Console.WriteLine(xfTitulo & ":")
            For Each xTabla As DataTable In CType(xfValor, DataSet).Tables
                For Each xFila As DataRow In xTabla.Rows
                    Console.WriteLine("  " & String.Join(" | ", xFila.ItemArray))
                Next
            Next
        ElseIf TypeOf xfValor Is ValueType AndAlso Not xfValor.GetType.IsPrimitive Then
            Console.WriteLine(xfTitulo & ": " & String.Join(", ", xfValor.GetType.GetFields.Select(Function(f) f.Name & "=" & CStr(f.GetValue(xfValor)))))
        Else
            Console.WriteLine(xfTitulo & ": " & CStr(xfValor))
        End If
    End Sub
End Module
