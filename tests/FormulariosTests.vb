Imports System.IO
Imports System.Data.SQLite
Imports Xunit
Imports ZallefenDatos
Imports ZallefenWin

''' <summary>
''' FrmContactos_ABM, FrmFichas_ABM, FrmEscritos_Guardar and FrmLegislacionView, reached through the
''' forms that open them, on the one window thread.
''' </summary>
Public Class FormulariosTests

    ''' <summary>
    ''' Reads field xfCampo through each row's DataBoundItem, in the grid's current row order.
    ''' </summary>
    Private Function Columna(ByVal xfGrilla As DataGridView, ByVal xfCampo As String) As String()
        Return xfGrilla.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.DataBoundItem(xfCampo).ToString).ToArray
    End Function

    <Fact>
    Public Sub Contactos_AgregarYModificarDesdeLaLista()
        Carpeta.Actualizada()
        ' config.xml is written before FrmContactos_Lista is created, so anything the form reads
        ' from it on load finds this content.
        File.WriteAllText("config.xml", "<zallefen><contactos><grilla>1-1-1-1-1-1-1-1-1-1</grilla></contactos></zallefen>")
        Dim xLista As FrmContactos_Lista = Ui.Hacer(Function() ZallefenWin.My.MyProject.Forms.FrmContactos_Lista)
        Ui.Hacer(Sub() xLista.Show())
        Ui.Lanzar(Sub() Hallar(Of Button)(xLista, "BtnAgregar").PerformClick())
        Dim xAbm As FrmContactos_ABM = Ui.Ventana(Of FrmContactos_ABM)()
        Ui.Mensajes.Clear()
        ' The three saves test validation in sequence. The first, with no name, gives the name
        ' message. The second, with only a name, gives the surname message. The third, with both
        ' filled, stores the contact, producing the three messages expected below in that order.
        Ui.Hacer(Sub()
                     Hallar(Of Button)(xAbm, "BtnGuardar").PerformClick()
                     xAbm.TxtNombres.Text = "Ana"
                     Hallar(Of Button)(xAbm, "BtnGuardar").PerformClick()
                     xAbm.TxtApellidos.Text = "Paz"
                     ' The e-mail is stored now so that LinkEmail can later be checked after an
                     ' edit that does not touch it.
                     xAbm.TxtEmail.Text = "ana@correo.example"
                     Hallar(Of Button)(xAbm, "BtnGuardar").PerformClick()
                 End Sub)
        Ui.Terminar()
        Assert.Equal({"Ingrese el Nombre del Contácto.", "Ingrese el Apellido del Contácto.", "Se actualizo el registro."}, Ui.Mensajes)
        Assert.Equal({"Paz"}, Ui.Hacer(Function() Columna(xLista.GridContactos, "apellidos")))
        ' A contact saved through the form is stored with estado ACTIVO.
        Assert.Equal("ACTIVO", Consulta("usuario", "SELECT estado FROM contactos").Rows(0)(0))

        ' Modificar opens the selected contact; saving updates it, and the next Agregar starts empty.
        Ui.Lanzar(Sub()
                      ' The row is selected before Modificar, which is why the ABM opens on "Ana".
                      xLista.GridContactos.Rows(0).Selected = True
                      Hallar(Of Button)(xLista, "BtnModificar").PerformClick()
                  End Sub)
        xAbm = Ui.Ventana(Of FrmContactos_ABM)()
        Ui.Hacer(Sub()
                     Assert.Equal("Ana", xAbm.TxtNombres.Text)
                     xAbm.TxtApellidos.Text = "Paz Gil"
                     Hallar(Of Button)(xAbm, "BtnGuardar").PerformClick()
                 End Sub)
        Ui.Terminar()
        ' After the ABM saves, the list's grid shows the new surname and LinkEmail keeps the
        ' stored address.
        Assert.Equal({"Paz Gil"}, Ui.Hacer(Function() Columna(xLista.GridContactos, "apellidos")))
        Assert.Equal("ana@correo.example", Ui.Hacer(Function() xLista.LinkEmail.Text))
        Ui.Lanzar(Sub() Hallar(Of Button)(xLista, "BtnAgregar").PerformClick())
        xAbm = Ui.Ventana(Of FrmContactos_ABM)()
        Ui.Hacer(Sub()
                     ' The next Agregar starts with an empty name, so no values carry over from
                     ' the contact just edited. Cancelar leaves without saving.
                     Assert.Equal("", xAbm.TxtNombres.Text)
                     Hallar(Of Button)(xAbm, "BtnCancelar").PerformClick()
                 End Sub)
        Ui.Terminar()
        Ui.Hacer(Sub() xLista.Close())
    End Sub

    ''' <summary>Shows FrmFichas_ABM with a new case file saved from its boxes.</summary>
    Private Function FichaNueva() As FrmFichas_ABM
        ' Comes from the My.Forms default instance. The actor, demandado and proceso boxes make up
        ' the caratula, for example "PAZ" c/ "SOSA" s/ "DAÑOS".
        Dim xFichas As FrmFichas_ABM = Ui.Hacer(Function() ZallefenWin.My.MyProject.Forms.FrmFichas_ABM)
        Ui.Hacer(Sub()
                     xFichas.Show()
                     xFichas.TxtActor.Text = "PAZ" : xFichas.TxtDemandado.Text = "SOSA" : xFichas.TxtProceso.Text = "DAÑOS"
                     xFichas.TxtExpediente.Text = "123/2026" : xFichas.TxtJuzgado.Text = "Juzgado Civil 3" : xFichas.CmbFuero.SelectedItem = "CIVIL"
                     Hallar(Of Button)(xFichas, "BtnGuardar").PerformClick()
                 End Sub)
        Return xFichas
    End Function

    <Fact>
    Public Sub Fichas_PersonaAgregadaSeVeEnLaFicha()
        Carpeta.Actualizada()
        Ui.Mensajes.Clear()
        Dim xFichas As FrmFichas_ABM = FichaNueva()
        Assert.Equal({"PAZ c/ SOSA s/ DAÑOS"}, Ui.Hacer(Function() Columna(xFichas.GridFichas, "caratula")))
        ' fuero comes from the combo. estado ACTIVO and avance EN TRAMITE are not set by the test,
        ' so they are what saving fills in.
        Assert.Equal({"CIVIL", "ACTIVO", "EN TRAMITE"}, Consulta("usuario", "SELECT fuero, estado, avance FROM fichas_cab").Rows(0).ItemArray.Select(Function(v) CStr(v)).ToArray)
        Ui.Lanzar(Sub() Hallar(Of Button)(xFichas, "BtnPersona").PerformClick())
        ' A person added in FrmFichas_Intervienen shows up in the open case's GridPersonas.
        Dim xPersona As FrmFichas_Intervienen = Ui.Ventana(Of FrmFichas_Intervienen)()
        Ui.Hacer(Sub()
                     xPersona.TxtNombre.Text = "Ana Paz"
                     Hallar(Of Button)(xPersona, "BtnAgregar").PerformClick()
                 End Sub)
        Ui.Terminar()
        Assert.Equal({"Ana Paz"}, Ui.Hacer(Function() Columna(xFichas.GridPersonas, "contacto")))
        ' A new case file starts empty; picking the saved one shows it again.
        Ui.Hacer(Sub()
                     ' BtnNueva empties the persons grid. CargarFicha, given the id taken from
                     ' GridFichas, reloads both the boxes and the one person.
                     Hallar(Of Button)(xFichas, "BtnNueva").PerformClick()
                     Assert.Equal(0, xFichas.GridPersonas.Rows.Count)
                     xFichas.CargarFicha(xFichas.GridFichas.Rows(0).DataBoundItem("id_fichacab").ToString)
                     Assert.Equal("SOSA", xFichas.TxtDemandado.Text)
                     Assert.Equal(1, xFichas.GridPersonas.Rows.Count)
                 End Sub)
        ' The highlighted case file is the one shown: a second one saved, none in the form reopened.
        Dim xResaltada As Func(Of FrmFichas_ABM, String()) = Function(f) f.GridFichas.SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.DataBoundItem("caratula"))).ToArray
        ' After a second case file is saved, its row is the highlighted one in GridFichas.
        Ui.Hacer(Sub()
                     Hallar(Of Button)(xFichas, "BtnNueva").PerformClick()
                     xFichas.TxtActor.Text = "ROCA" : xFichas.TxtDemandado.Text = "GIL" : xFichas.TxtProceso.Text = "DESPIDO"
                     Hallar(Of Button)(xFichas, "BtnGuardar").PerformClick()
                 End Sub)
        Assert.Equal({"ROCA c/ GIL s/ DESPIDO"}, Ui.Hacer(Function() xResaltada(xFichas)))
        Ui.Hacer(Sub() xFichas.Close())
        ' Closing disposed the default instance, so My.Forms hands back a new form, which opens
        ' with no row highlighted.
        xFichas = Ui.Hacer(Function() ZallefenWin.My.MyProject.Forms.FrmFichas_ABM)
        Ui.Hacer(Sub() xFichas.Show())
        Assert.Empty(Ui.Hacer(Function() xResaltada(xFichas)))
        Ui.Hacer(Sub() xFichas.Close())
    End Sub

    <Fact>
    Public Sub Escritos_NuevoGuardadoCerradoYReabierto()
        Carpeta.Actualizada()
        Dim xFichas As FrmFichas_ABM = FichaNueva()
        ' The single fichas_cab row gives the case id. The escrito is saved under
        ' Application.StartupPath/fichas/<id>.
        Dim xID As String = CStr(Consulta("usuario", "SELECT id_fichacab FROM fichas_cab").Rows(0)(0))
        Dim xDir As String = Application.StartupPath & "/fichas/" & xID
        Try
            Ui.Hacer(Sub() Hallar(Of Button)(xFichas, "BtnEscrito").PerformClick())
            Dim xEditor As FrmEscritos_Nuevo = Ui.Ventana(Of FrmEscritos_Nuevo)()
            Dim xTexto As Func(Of String) = Function() xEditor.Richeditcontrol1.Controls(0).Text
            ' The editor opens with a header built from the case's caratula and expediente.
            Assert.Contains("'PAZ c/ SOSA s/ DAÑOS' (EXPEDIENTE N° :123/2026)", Ui.Hacer(xTexto))
            Ui.Hacer(Sub() DirectCast(xEditor.Richeditcontrol1.Controls(0), RichTextBox).AppendText(vbLf & "Texto propio"))
            ' This first save asks for a name through FrmEscritos_Guardar. "Demanda" becomes
            ' Demanda.fjs and a GridRenglones entry whose url is "Demanda".
            Ui.Lanzar(Sub() Hallar(Of Button)(xEditor, "BtnGuardar").PerformClick())
            Dim xGuardar As FrmEscritos_Guardar = Ui.Ventana(Of FrmEscritos_Guardar)()
            Ui.Mensajes.Clear()
            Ui.Hacer(Sub()
                         xGuardar.TxtNombre.Text = "Demanda"
                         Hallar(Of Button)(xGuardar, "BtnGuardar").PerformClick()
                     End Sub)
            Ui.Terminar()
            Assert.Equal({"Se guardo el Escrito."}, Ui.Mensajes)
            Assert.True(File.Exists(xDir & "/Demanda.fjs"))
            Assert.Equal({"Demanda"}, Ui.Hacer(Function() Columna(xFichas.GridRenglones, "url")))
            Ui.Contestar("Yes")
            Ui.Hacer(Sub() xEditor.Close())
            Assert.True(Ui.Hacer(Function() xEditor.IsDisposed))

            ' Reopened from its entry, it keeps its text; saving it again dates the entry today.
            Call New CBase().GrabarEnBase("UPDATE fichas_det SET fecha = '2020-01-02'")
            ' ActualizarRenglones reloads the entries after the UPDATE that backdated fecha to
            ' 2020-01-02. The check below that fecha equals today's yyyy-MM-dd therefore proves
            ' that the second save rewrote the date.
            Ui.Hacer(Sub()
                         xFichas.ActualizarRenglones()
                         xFichas.GridRenglones.Rows(0).Selected = True
                         Hallar(Of Button)(xFichas, "BtnAbrirEscrito").PerformClick()
                     End Sub)
            xEditor = Ui.Ventana(Of FrmEscritos_Nuevo)()
            Assert.EndsWith("JUZ/TRIB : Juzgado Civil 3" & vbLf & "Texto propio", Ui.Hacer(xTexto))
            Ui.Mensajes.Clear()
            ' This save goes through without FrmEscritos_Guardar: it rewrites the same Demanda.fjs
            ' and adds no second entry.
            Ui.Hacer(Sub()
                         DirectCast(xEditor.Richeditcontrol1.Controls(0), RichTextBox).AppendText(" y cambio")
                         Hallar(Of Button)(xEditor, "BtnGuardar").PerformClick()
                     End Sub)
            Assert.Equal({"Se guardo el Escrito."}, Ui.Mensajes)
            Assert.EndsWith("Texto propio y cambio", File.ReadAllText(xDir & "/Demanda.fjs"))
            ' fecha is cast to TEXT so that CStr compares it with the yyyy-MM-dd string.
            Dim xRenglon As DataRow = Consulta("usuario", "SELECT tipo, descripcion, url, estado, CAST(fecha AS TEXT) FROM fichas_det").Rows(0)
            Assert.Equal({"ESCRITO", "Demanda", "Demanda", "ACTIVO", Format(Now, "yyyy-MM-dd")}, xRenglon.ItemArray.Select(Function(v) CStr(v)).ToArray)
            Ui.Contestar("Yes")
            Ui.Hacer(Sub()
                         xEditor.Close()
                         xFichas.Close()
                     End Sub)
        Finally
            ' The escrito's folder sits under Application.StartupPath, so it is removed here even
            ' when an assertion fails. The fichas folder itself goes only if nothing else is left
            ' in it.
            If Directory.Exists(xDir) Then Directory.Delete(xDir, True)
            If Directory.Exists(Application.StartupPath & "/fichas") AndAlso Not Directory.EnumerateFileSystemEntries(Application.StartupPath & "/fichas").Any Then Directory.Delete(Application.StartupPath & "/fichas")
        End Try
    End Sub

    <Fact>
    Public Sub LegislacionView_MuestraElDocumentoPrevisto()
        Carpeta.Actualizada()
        Using xConex As New SQLiteConnection(New CBase().CadenadeConeccion("leyes"))
            xConex.Open()
            ' The pdf bytes are passed as a parameter, so the blob is inserted as binary rather
            ' than written into the SQL text. They form a minimal PDF containing one /Type /Page
            ' object.
            Dim xCmd As New SQLiteCommand("CREATE TABLE legislacion (id TEXT, tipo TEXT, nro TEXT, pdf BLOB); INSERT INTO legislacion VALUES ('l-1', 'LEY', '20744', @pdf)", xConex)
            xCmd.Parameters.AddWithValue("@pdf", Text.Encoding.ASCII.GetBytes("%PDF-1.4" & vbLf & "1 0 obj << /Type /Page >> endobj" & vbLf & "%%EOF"))
            xCmd.ExecuteNonQuery()
        End Using
        Ui.Hacer(Sub()
                     Dim xLeg As FrmLegislacion = ZallefenWin.My.MyProject.Forms.FrmLegislacion
                     xLeg.Show()
                     ' "207" finds the law numbered 20744, so a partial number is enough for the
                     ' search.
                     xLeg.TxtBusqueda.Text = "207"
                     xLeg.BtnBuscar.PerformClick()
                     Hallar(Of Button)(xLeg, "BtnVer").PerformClick()
                     Dim xVista As FrmLegislacionView = ZallefenWin.My.MyProject.Forms.FrmLegislacionView
                     Assert.True(xVista.Visible)
                     ' The viewer control holds a Label with the file details and a ToolStrip. The
                     ' label names temp.pdf and reports 1 page, matching the single page object
                     ' stored above.
                     Dim xVisor As Control = xVista.AxAcroPDF1
                     Dim xDatos As String = xVisor.Controls.OfType(Of Label).Single.Text
                     Assert.StartsWith("Archivo: temp.pdf" & vbCrLf & "Tamaño: ", xDatos)
                     Assert.EndsWith("Páginas: 1", xDatos)
                     Assert.True(xVisor.Controls.OfType(Of ToolStrip).Single.Visible)
                     xVista.Close()
                     xLeg.Close()
                 End Sub)
    End Sub

End Class
