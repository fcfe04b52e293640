Imports System.IO
Imports Xunit
Imports ZallefenDatos
Imports ZallefenWin

''' <summary>
''' FrmContactos_Lista (search, letter filters, preview, e-mail link, delete), its column chooser
''' FrmContactos_Columns and FrmContactos_Importar, driven through their controls on the one window thread.
''' </summary>
Public Class ContactosListaTests

    ''' <summary>A fresh folder after FrmSplash's database upgrade steps, with the program's config.xml.</summary>
    Private Sub Nueva()
        Carpeta.Actualizada()
        ' The list reads and writes config.xml in the working folder, so each test starts from its
        ' own copy.
        File.Copy(Programa("config.xml"), "config.xml")
    End Sub

    Private Function Apellidos(ByVal xfLista As FrmContactos_Lista) As String
        ' Cell 2 of each grid row is the surname, and rows are joined in grid order.
        Return Ui.Hacer(Function() String.Join(",", xfLista.GridContactos.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(2).Value)))
    End Function

    ''' <summary>The list, shown, with the contacts "apellidos|nombres|nro_doc|email|direccion|ciudad|cod_postal".</summary>
    Private Function Lista(ByVal ParamArray xfContactos() As String) As FrmContactos_Lista
        Return Ui.Hacer(Function()
                            For Each xFila In xfContactos
                                Dim xP = xFila.Split("|"c)
                                ' Every contact gets telefono1 555 and state ACTIVO, which the
                                ' preview check below relies on.
                                Call New CContactos().ActualizarContacto(False, New CContactos.xContacto With {.Apellidos = xP(0), .Nombres = xP(1),
                                    .NroDoc = xP(2), .Email = xP(3), .Direccion = xP(4), .Ciudad = xP(5), .CodPostal = xP(6), .Telefono1 = "555", .Estado = "ACTIVO"})
                            Next
                            ' The form is the My.Forms default instance, so after Close the next
                            ' access gives a new form that loads its settings again.
                            Dim xLista = ZallefenWin.My.MyProject.Forms.FrmContactos_Lista
                            xLista.Show()
                            Return xLista
                        End Function)
    End Function

    <Fact>
    Public Sub Lista_BuscaFiltraMuestraEnviaYElimina()
        Nueva()
        ' The e-mail link's target is checked later through the file that XDG_OPEN_LOG names.
        Dim xLog As String = Path.GetFullPath("xdg-open.log")
        Environment.SetEnvironmentVariable("XDG_OPEN_LOG", xLog)
        ' Sosa has no e-mail, and that is what makes the second link click below warn instead of
        ' opening anything.
        Dim xLista = Lista("Paz|Ana|20111|ana@correo.example|Calle Sol 1|Tandil|7000", "Sosa|Luis|21333||Av. Paz 2|Azul|7300", "Bravo|Eva|22555|eva@correo.example|Calle Luna 3|Rosario|2000")
        Assert.Equal("Bravo,Paz,Sosa", Apellidos(xLista))

        ' The search runs on each keystroke in the field chosen in CmbFiltro.
        Dim xBuscar = Ui.Hacer(Function() Hallar(Of TextBox)(xLista, "TxtBuscar"))
        Dim xFiltro = Ui.Hacer(Function() Hallar(Of ComboBox)(xLista, "CmbFiltro"))
        Dim xBuscados As New List(Of String)
        ' Each case is field|text, and setting both before reading means no earlier search carries
        ' over.
        For Each xCaso In {"Apellidos|o", "Nombres|lu", "Documento|225", "Dirección|paz", "Ciudad|tan"}
            Ui.Hacer(Sub()
                         xFiltro.SelectedItem = xFiltro.Items.Cast(Of Object).First(Function(i) i.ToString = xCaso.Split("|"c)(0))
                         xBuscar.Text = xCaso.Split("|"c)(1)
                     End Sub)
            xBuscados.Add(Apellidos(xLista))
        Next
        ' Apellidos "o" gives Bravo and Sosa, Nombres "lu" gives Luis Sosa, Documento "225" gives
        ' Bravo's 22555, Dirección "paz" gives Sosa's Av. Paz 2, and Ciudad "tan" gives Tandil.
        Assert.Equal({"Bravo,Sosa", "Sosa", "Bravo", "Sosa", "Paz"}, xBuscados)

        ' Letter buttons filter by surname; Todos shows what the (empty) search box asks.
        Ui.Hacer(Sub()
                     xBuscar.Text = ""
                     ' BtnOP keeps surnames starting with O or P, here only Paz.
                     Hallar(Of Button)(xLista, "BtnOP").PerformClick()
                 End Sub)
        Assert.Equal("Paz", Apellidos(xLista))
        Ui.Hacer(Sub() Hallar(Of Button)(xLista, "BtnTodos").PerformClick())
        Assert.Equal("Bravo,Paz,Sosa", Apellidos(xLista))

        ' The preview shows the selected contact; its e-mail link reaches the mail client, "..." warns.
        Ui.Mensajes.Clear()
        Dim xClic = GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim xVista = Ui.Hacer(Function()
                                  ' After sorting, row 1 is Paz, and selecting a cell fills the
                                  ' preview labels.
                                  xLista.GridContactos.CurrentCell = xLista.GridContactos.Rows(1).Cells(1)
                                  ' The phone is trimmed and the address lines are joined with "/"
                                  ' so the whole preview compares as one string.
                                  Dim xTextos = String.Join("|", xLista.LblNombres.Text, xLista.LblApellidos.Text, xLista.LinkEmail.Text, xLista.LblTelefono1.Text.Trim, xLista.LblDireccion.Text.Replace(vbNewLine, "/"))
                                  ' OnLinkClicked is protected, so it is called through reflection
                                  ' to raise LinkClicked as a user's click would.
                                  xClic.Invoke(xLista.LinkEmail, {New LinkLabelLinkClickedEventArgs(xLista.LinkEmail.Links(0))})
                                  ' Row 2 is Sosa, whose missing e-mail makes this click give the
                                  ' only warning.
                                  xLista.GridContactos.CurrentCell = xLista.GridContactos.Rows(2).Cells(1)
                                  xClic.Invoke(xLista.LinkEmail, {New LinkLabelLinkClickedEventArgs(xLista.LinkEmail.Links(0))})
                                  Return xTextos
                              End Function)
        ' The address label indents street and city by five spaces and appends the postal code as
        ' "C.P.(7000)".
        Assert.Equal("Paz|Ana|ana@correo.example|555|     Calle Sol 1/     Tandil - C.P.(7000)", xVista)
        Assert.Equal({"La direccion de e-mail no es valida!"}, Ui.Mensajes)
        Ui.Esperar(Function() File.Exists(xLog))
        ' Only the click on Paz reached the log: a mailto link with a fixed subject and body.
        Assert.Equal({"mailto:ana@correo.example?subject=Enviado desde Zallefen&body=Mensaje procesado automaticamente con Zallefen®"}, File.ReadAllLines(xLog))

        ' Delete asks first: No keeps the contact, Yes hides it.
        Ui.Mensajes.Clear()
        ' No, Yes and OK belong, in order, to the first confirmation, the second confirmation and
        ' the notice that the contact was deleted.
        Ui.Contestar("No", "Yes", "OK")
        Ui.Hacer(Sub()
                     ' Row 1 is Paz. The second click below reuses this selection.
                     xLista.GridContactos.CurrentCell = xLista.GridContactos.Rows(1).Cells(1)
                     Hallar(Of Button)(xLista, "BtnEliminar").PerformClick()
                 End Sub)
        ' Answering No leaves the list unchanged.
        Assert.Equal("Bravo,Paz,Sosa", Apellidos(xLista))
        Ui.Hacer(Sub() Hallar(Of Button)(xLista, "BtnEliminar").PerformClick())
        Assert.Equal("Bravo,Sosa", Apellidos(xLista))
        Assert.Equal({"¿Confirma eliminar el contácto?", "¿Confirma eliminar el contácto?", "Se ha eliminado el Contácto!"}, Ui.Mensajes)
        ' Deleting marks the row ELIMINADO in the database rather than removing it.
        Assert.Equal("ELIMINADO", Consulta("usuario", "SELECT estado FROM contactos WHERE apellidos = 'Paz'").Rows(0)(0))
        Ui.Hacer(Sub() xLista.Close())
    End Sub

    <Fact>
    Public Sub Columnas_ElegidasSeGuardanEnConfigYVuelven()
        Nueva()
        Dim xLista = Lista("Paz|Ana|20111|ana@correo.example|Calle Sol 1|Tandil|7000")
        Ui.Lanzar(Sub() Hallar(Of Button)(xLista, "BtnColumnas").PerformClick())
        Dim xColumnas As FrmContactos_Columns = Ui.Ventana(Of FrmContactos_Columns)()
        Ui.Mensajes.Clear()
        ' Nombres, Apellidos and Telefono1 stay; Telefono2 is hidden, Email and Ciudad are shown.
        Ui.Hacer(Sub()
                     ' Index 1 is Apellidos: unchecking it gives the warning and it stays checked.
                     ' 3 is Telefono2, and 4 and 6 are Email and Ciudad.
                     xColumnas.CheckedListBox1.SetItemChecked(1, False)
                     xColumnas.CheckedListBox1.SetItemChecked(3, False)
                     xColumnas.CheckedListBox1.SetItemChecked(4, True)
                     xColumnas.CheckedListBox1.SetItemChecked(6, True)
                     xColumnas.Button2.PerformClick()
                 End Sub)
        Ui.Terminar()
        Assert.Equal({"No se puede ocultar esta columna."}, Ui.Mensajes)
        ' One flag per offered column, joined by hyphens: 1-1-1-0-1-0-1-0-0-0 marks columns 0, 1,
        ' 2, 4 and 6 as visible out of ten.
        Assert.Equal("1-1-1-0-1-0-1-0-0-0", XDocument.Load("config.xml").<zallefen>.<contactos>.<grilla>.Value)

        ' A new list reads the choice back (the columns that the chooser offers), and so does the chooser.
        Ui.Hacer(Sub() xLista.Close())
        xLista = Lista()
        ' Only the first ten grid columns are the ones the chooser offers, hence Index <= 9.
        Dim xVisibles = Ui.Hacer(Function() String.Join(",", xLista.GridContactos.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible AndAlso c.Index <= 9).Select(Function(c) c.Name)))
        Assert.Equal("Nombres,Apellidos,Telefono1,email,ciudad", xVisibles)
        Ui.Lanzar(Sub() Hallar(Of Button)(xLista, "BtnColumnas").PerformClick())
        xColumnas = Ui.Ventana(Of FrmContactos_Columns)()
        ' The reopened chooser checks the same indices that were saved.
        Assert.Equal({0, 1, 2, 4, 6}, Ui.Hacer(Function() xColumnas.CheckedListBox1.CheckedIndices.Cast(Of Integer).ToArray))
        Ui.Hacer(Sub() xColumnas.Button1.PerformClick())
        Ui.Terminar()
        Ui.Hacer(Sub() xLista.Close())
    End Sub

    <Fact>
    Public Sub Importar_PideLosCamposObligatoriosEImportaElArchivo()
        Nueva()
        ' A blank line inside and no line break after the last contact.
        File.WriteAllText("agenda.csv", "Nombre,Apellido,Tel,Correo,Ciudad" & vbCrLf & "Juan,Gomez,555-1000,juan@correo.example,Azul" & vbCrLf & vbCrLf & "Laura,Diaz,555-2000,,Olavarria")
        ' The list starts with no contacts, so afterwards the grid holds only imported ones.
        Dim xLista = Lista()
        Ui.Lanzar(Sub() Hallar(Of Button)(xLista, "BtnImportar").PerformClick())
        Dim xImportar As FrmContactos_Importar = Ui.Ventana(Of FrmContactos_Importar)()
        Ui.Mensajes.Clear()

        ' Button1 warns, then Mono's open-file window takes the file's name; an empty file is refused.
        File.WriteAllText("vacio.csv", "")
        Ui.Lanzar(Sub() xImportar.Button1.PerformClick())
        Ui.ElegirArchivo("vacio.csv")
        Ui.Esperar(Function() Ui.Mensajes.Contains("El archivo esta vacio."))
        Ui.Lanzar(Sub() xImportar.Button1.PerformClick())
        Ui.ElegirArchivo("agenda.csv")
        Ui.Esperar(Function() xImportar.Button2.Enabled)
        ' The blank line isn't counted, leaving five header columns and two records.
        Assert.Equal("Cantidad de Columnas : 5|Cantidad de Registros a Importar : 2", Ui.Hacer(Function() xImportar.LblColumnas.Text & "|" & xImportar.LblCantReg.Text))

        ' Name, surname, phone 1 and e-mail are required, in that order; nothing is written before.
        Ui.Hacer(Sub()
                     ' Ciudad isn't required, so it is mapped up front, and its value shows up in
                     ' the imported rows.
                     xImportar.Cmb7.SelectedItem = "Ciudad"
                     ' Each click comes before its own mapping, so it warns about that field. This
                     ' proves the order Nombre, Apellido, phone, e-mail.
                     For Each xMapa In {(xImportar.Cmb1, "Nombre"), (xImportar.Cmb2, "Apellido"), (xImportar.Cmb3, "Tel"), (xImportar.Cmb5, "Correo")}
                         xImportar.Button2.PerformClick()
                         xMapa.Item1.SelectedItem = xMapa.Item2
                     Next
                     ' Four refused clicks wrote nothing to contactos.
                     Assert.Equal(0, Consulta("usuario", "SELECT * FROM contactos").Rows.Count)
                     ' With all four required fields mapped, this fifth click imports.
                     xImportar.Button2.PerformClick()
                 End Sub)
        Ui.Terminar()
        Assert.Equal({"Advertencia : Recuerde que el archivo que desee importar debera estar separado por comas.", "El archivo esta vacio.",
                      "Advertencia : Recuerde que el archivo que desee importar debera estar separado por comas.", "Debe Configurar el Campo Nombre.", "Debe Configurar el Campo Apellido.", "Debe Configurar al menos un campo telefonico.",
                      "Debe Configurar el Campo E-mail.", "Se han importado los Contactos desde el Archivo."}, Ui.Mensajes)

        ' The list shows them; unmapped fields take their defaults, an empty one "-".
        Assert.Equal("Diaz,Gomez", Apellidos(xLista))
        ' Sorted by surname, Diaz comes first.
        Dim xFilas = Consulta("usuario", "SELECT nombres, telefono1, telefono2, email, direccion, ciudad, provincia, clasificacion FROM contactos ORDER BY apellidos")
        ' Unmapped telefono2 and direccion and the empty e-mail become "-". Provincia takes OTRA
        ' REGION and clasificacion PERSONA FISICA.
        Assert.Equal({"Laura|555-2000|-|-|-|Olavarria|OTRA REGION|PERSONA FISICA", "Juan|555-1000|-|juan@correo.example|-|Azul|OTRA REGION|PERSONA FISICA"},
                     xFilas.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)))
        Ui.Hacer(Sub() xLista.Close())
    End Sub

End Class
