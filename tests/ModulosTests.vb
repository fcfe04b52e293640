Imports System.IO
Imports System.Reflection
Imports System.Data.SQLite
Imports Xunit
Imports ZallefenDatos
Imports ZallefenWin

''' <summary>
''' Calculations, legislation, the events print window and the web modules, opened from
''' FrmPrincipal as the user opens them, on the one window thread.
''' </summary>
Public Class ModulosTests

    ''' <summary>Shows a new FrmPrincipal; the version notice, shown when a server answers, is closed.</summary>
    Private Function Principal() As FrmPrincipal
        ' The form is created and shown on the window thread, and Hacer(Of T) hands it back. Every
        ' later use of it therefore goes through Hacer as well.
        Return Ui.Hacer(Function()
                            Dim xPrincipal As New FrmPrincipal
                            xPrincipal.Show()
                            ' DoEvents gives the version check its chance to show a notice. ToList
                            ' takes a copy because clicking BtnBackUp changes OpenForms while the
                            ' loop runs.
                            Application.DoEvents()
                            For Each xAviso As FrmVersionNueva In Application.OpenForms.OfType(Of FrmVersionNueva).ToList
                                xAviso.BtnBackUp.PerformClick()
                            Next
                            Return xPrincipal
                        End Function)
    End Function

    ''' <summary>Clicks the button of a control or of a DotNetBar item, found by name.</summary>
    Private Sub Clic(ByVal xfForm As Control, ByVal xfNombre As String)
        ' Hallar searches the controls at every depth and casts the first match to Button; a
        ' missing name fails with an index error, and a control of another type fails with a cast
        ' error.
        Hallar(Of Button)(xfForm, xfNombre).PerformClick()
    End Sub

    ''' <summary>Selects item xfIndice (none when negative) and double-clicks the list.</summary>
    Private Sub DobleClic(ByVal xfLista As ListView, ByVal xfIndice As Integer)
        ' Clearing first means a negative index leaves nothing selected, even when an earlier call
        ' had selected an item.
        xfLista.SelectedItems.Clear()
        If xfIndice >= 0 Then xfLista.Items(xfIndice).Selected = True
        ' OnMouseDoubleClick is protected on Control, so it is called through reflection. This
        ' raises the list's MouseDoubleClick with two left clicks at (5, 5), as a real
        ' double-click would.
        GetType(Control).GetMethod("OnMouseDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(xfLista, {New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0)})
    End Sub

    <Fact>
    Public Sub Calculos_LiquidacionesCopiaImpresionYCalculadora()
        Carpeta.Actualizada()
        Dim xPrincipal As FrmPrincipal = Principal()
        Dim xCalc As FrmCalculos = Nothing
        Ui.Mensajes.Clear()
        Ui.Hacer(Sub()
                     xPrincipal.TabCalculos.Select() : Clic(xPrincipal, "BtnCalculos")
                     xCalc = ZallefenWin.My.MyProject.Forms.FrmCalculos
                     Assert.Same(xCalc, xPrincipal.ActiveMdiChild)
                     Assert.Same(xPrincipal.RibbonPanel3, xPrincipal.Controls.Find("BtnCalculoDespidos", True)(0).Parent.Parent)
                     ' Dismissal: 6 years of seniority give two salaries of notice; 14 days a year
                     ' over 180 days worked give 7 days of vacation.
                     Clic(xPrincipal, "BtnCalculoDespidos")
                     ' Inputs: salary 100000, 14 vacation days a year, 6 years of seniority, 90
                     ' and 180 days, 20.
                     xCalc.TxtDespidos3.Text = "100000" : xCalc.TxtDespidos4.Text = "14" : xCalc.TxtDespidos5.Text = "6"
                     xCalc.TxtDespidos6.Text = "90" : xCalc.TxtDespidos7.Text = "180" : xCalc.TxtDespidos9.Text = "20"
                     xCalc.BtnCalcDespidos.PerformClick()
                     Assert.Equal("7", xCalc.TxtDespidos8.Text)
                     ' The expected figures go through FormatNumber, so their separators follow
                     ' the current culture, as the form's own output does. Six years is over five,
                     ' so the notice is 2 × 100000 = 200000.
                     For Each xLinea In {"SAC Proporcional : " & FormatNumber(25000, 2), "Indemnización(Preaviso) : " & FormatNumber(200000, 2),
                                         "Indemnizacion Integracion mes : " & FormatNumber(33333.33, 2), "Subtotal NoRemunerativo : " & FormatNumber(883111.11, 2),
                                         "Subtotal Descuentos : " & FormatNumber(23750, 2)}
                         Assert.Contains(xLinea, xCalc.TextResult.Text)
                     Next
                     ' LRT: 365000 a year is 30400 a month; with 20 % more and the default RIPTE index 2,24.
                     Clic(xPrincipal, "BtnCalculoLRT")
                     Assert.True(xCalc.PanelLRT.Visible And Not xCalc.PanelDespidos.Visible)
                     xCalc.TxtLRT1.Text = "365000" : xCalc.TxtLRT2.Text = "40" : xCalc.TxtLRT3.Text = "50"
                     xCalc.BtnCalc_LRT.PerformClick()
                     ' Worked: 30400 × 53 = 1611200, × 65/40 = 2618200, × 0.5 = 1309100. Adding 20
                     ' % gives 1570920, which is multiplied by 2.24. The decimals are joined with
                     ' &, so they are written in the current culture, like the form's text.
                     Assert.Contains("C = 30400 x 53 x 65/40 x " & 0.5 & " = 1309100", xCalc.TextResult.Text)
                     Assert.Contains("Capital actualizado = $ 1570920 x " & 2.24 & " = $ " & 1570920 * 2.24, xCalc.TextResult.Text)
                     ' Vuotto: 65 - 40 years at 6 %; Mendez: 75 - 40 years at 4 %, salary x 60/40.
                     Clic(xPrincipal, "BtnCalculosMendez")
                     xCalc.TxtMendez1.Text = "10000" : xCalc.TxtMendez2.Text = "40" : xCalc.TxtMendez3.Text = "50"
                     xCalc.BtnCalcMendez.PerformClick()
                     ' The Vuotto and Mendez capitals both appear in the one result text, each
                     ' ending its line.
                     Assert.Contains("C = " & 830917.75 & vbCrLf, xCalc.TextResult.Text)
                     Assert.Contains("C = " & 1819800.9375 & vbCrLf, xCalc.TextResult.Text)
                     ' Select all and copy put the whole result on the clipboard.
                     xCalc.BtnSeleccionarTodo.PerformClick()
                     xCalc.BtnCopiar.PerformClick()
                     ' Carriage returns are dropped on both sides, so a CRLF against LF difference
                     ' between the text box and the clipboard does not fail the comparison.
                     Assert.Equal(xCalc.TextResult.Text.Replace(vbCr, ""), Clipboard.GetText().Replace(vbCr, ""))
                 End Sub)
        ' The copy's message box was answered while Hacer waited, so its text is in Mensajes by
        ' now.
        Assert.Equal({"Se ha copiado la información al portapapeles."}, Ui.Mensajes)
        ' Printing opens a modal preview, so the click is started with Lanzar. The preview is
        ' closed on the window thread, and Terminar waits for the click to return.
        Ui.Lanzar(Sub() xCalc.BtnImprimir.PerformClick())
        Dim xVista As PrintPreviewDialog = Ui.Ventana(Of PrintPreviewDialog)()
        Ui.Hacer(Sub() xVista.Close())
        Ui.Terminar()
        Ui.Hacer(Sub()
                     xCalc.BtnCancelar.PerformClick()
                     Assert.Equal("", xCalc.TextResult.Text)
                     ' The calculator: 12 x 3 + 4 = 40.
                     Clic(xPrincipal, "BtnCalculadora")
                     Dim xCalculadora As FrmCalculadora = ZallefenWin.My.MyProject.Forms.FrmCalculadora
                     Assert.True(xCalculadora.Visible)
                     ' The keys are pressed in order: 12 x 3 gives 36, then + 4 gives 40.
                     For Each xTecla In {"1", "2", "x", "3", "+", "4", "="}
                         Clic(xCalculadora, "Tecla" & xTecla)
                     Next
                     Assert.Equal("40", xCalculadora.Controls.Find("Display", True)(0).Text)
                     xCalculadora.Close()
                     xPrincipal.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Calculos_PreavisoIndiceConPuntoYEntradaInvalida()
        Ui.Mensajes.Clear()
        Ui.Hacer(Sub()
                     Dim xCalc As New FrmCalculos
                     ' Exactly 5 years of seniority give one salary of notice.
                     xCalc.TxtDespidos3.Text = "100000" : xCalc.TxtDespidos5.Text = "5"
                     xCalc.CalcularDespido()
                     Assert.Contains("Indemnización(Preaviso) : " & FormatNumber(100000, 2) & vbCrLf, xCalc.TextResult.Text)
                     ' The RIPTE index also takes a point, where the comma is the decimal separator too.
                     Dim xCultura As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
                     ' es-AR uses a comma as its decimal separator. The index is typed with a
                     ' point and must still be read as 2.24, and the expected figure is built
                     ' under the same culture.
                     Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-AR")
                     Try
                         xCalc.TxtLRT1.Text = "365000" : xCalc.TxtLRT2.Text = "40" : xCalc.TxtLRT3.Text = "50" : xCalc.TxtLRT4.Text = "2.24"
                         xCalc.CalcularLRT()
                         Assert.Contains(" = $ " & 1570920 * 2.24 & vbCrLf, xCalc.TextResult.Text)
                     Finally
                         ' The window thread serves every test, so its culture is restored even
                         ' when the assertion fails.
                         Threading.Thread.CurrentThread.CurrentCulture = xCultura
                     End Try
                     ' An entry that is not a number clears the last result and says so, in each calculation.
                     xCalc.TxtMendez1.Text = "10000" : xCalc.TxtMendez2.Text = "" : xCalc.TxtMendez3.Text = "50"
                     xCalc.TxtLRT1.Text = "" : xCalc.TxtDespidos3.Text = "cien mil"
                     For Each xCalcular As Action In {New Action(AddressOf xCalc.CalcularMendez), New Action(AddressOf xCalc.CalcularLRT), New Action(AddressOf xCalc.CalcularDespido)}
                         ' The result is reset before each call, so each calculation must clear it
                         ' by itself. The three message boxes this raises are counted after Hacer
                         ' returns.
                         xCalc.TextResult.Text = "Resultado anterior"
                         xCalcular()
                         Assert.Equal("", xCalc.TextResult.Text)
                     Next
                     xCalc.Dispose()
                 End Sub)
        Assert.Equal(3, Ui.Mensajes.Count)
        Assert.All(Ui.Mensajes, Sub(m) Assert.StartsWith("Verifique los datos ingresados.", m))
    End Sub

    <Fact>
    Public Sub Legislacion_AtajosDeCodigosYConstitucionesEImpresion()
        Carpeta.Actualizada()
        ' The table is created in the "leyes" base and filled with three rows. The L1 row is a LEY
        ' that has the same nro as CP, so the code button must filter by tipo and find one row.
        Using xConex As New SQLiteConnection(New CBase().CadenadeConeccion("leyes"))
            xConex.Open()
            Call New SQLiteCommand("CREATE TABLE legislacion (id TEXT, tipo TEXT, nro TEXT, pdf BLOB)", xConex).ExecuteNonQuery()
            For Each xFila In {({"CP", "CODIGO", "CODIGO_PENAL_DE_LA_NACION_ARGENTINA"}), ({"BA", "CONSTITUCION", "BUENOS AIRES"}), ({"L1", "LEY", "CODIGO_PENAL_DE_LA_NACION_ARGENTINA"})}
                Dim xCmd As New SQLiteCommand("INSERT INTO legislacion VALUES (@id, @tipo, @nro, @pdf)", xConex)
                xCmd.Parameters.AddWithValue("@id", xFila(0)) : xCmd.Parameters.AddWithValue("@tipo", xFila(1)) : xCmd.Parameters.AddWithValue("@nro", xFila(2))
                ' Each blob carries its id as its second space-separated word; xVista reads
                ' temp.pdf and picks that word, so "%PDF-1.4 CP << ..." gives "CP".
                xCmd.Parameters.AddWithValue("@pdf", Text.Encoding.ASCII.GetBytes("%PDF-1.4 " & xFila(0) & " << /Type /Page >> %%EOF"))
                xCmd.ExecuteNonQuery()
            Next
        End Using
        Dim xLeg As FrmLegislacion = Ui.Hacer(Function() ZallefenWin.My.MyProject.Forms.FrmLegislacion)
        Dim xVista As Func(Of String) = Function() File.ReadAllText("temp.pdf").Split(" "c)(1)
        Ui.Hacer(Sub()
                     xLeg.Show()
                     ' Código Penal searches the codes only; Buenos Aires the constitutions.
                     Clic(xLeg, "BtnCodigo03")
                     Assert.Equal(1, xLeg.GridResult.Rows.Count)
                     Assert.Equal("CP", xVista())
                     Clic(xLeg, "BtnConstitucion02")
                     Assert.Equal("BUENOS AIRES", xLeg.GridResult.Rows(0).Cells(2).Value)
                     Assert.Equal("BA", xVista())
                     Assert.StartsWith("Archivo: temp.pdf", xLeg.AxAcroPDF1.Controls.OfType(Of Label).Single.Text)
                     Clic(xLeg, "BtnConstitucion03")
                     ' No row is a constitution matching BtnConstitucion03, so the grid is empty.
                     Assert.Equal(0, xLeg.GridResult.Rows.Count)
                 End Sub)
        ' The print button is found by its name, "Imprimir", and is clicked through Lanzar because
        ' its preview is modal.
        Ui.Lanzar(Sub() Clic(xLeg, "Imprimir"))
        Dim xImpresion As PrintPreviewDialog = Ui.Ventana(Of PrintPreviewDialog)()
        Ui.Hacer(Sub() xImpresion.Close())
        Ui.Terminar()
        Ui.Hacer(Sub() xLeg.Close())
    End Sub

    <Fact>
    Public Sub Eventos_VentanaDeImpresionConLosEventos()
        Carpeta.Actualizada()
        Dim xCal As New CCalendario
        ' xNuevo adds a 9:00 to 10:00 event with no alert, dated far in the future. The ANULADO
        ' event is not expected in the print window.
        Dim xNuevo As Action(Of String, String, String) = Sub(xfTitulo, xfFecha, xfEstado) xCal.ActualizarEvento(False, New CCalendario.xEvento With {
            .fecha_desde = xfFecha, .hora_desde = "9:00", .fecha_hasta = xfFecha, .hora_hasta = "10:00", .titulo = xfTitulo, .descripcion = "-",
            .ficha_asociada = "", .activar_alerta = "0", .estado = xfEstado})
        xNuevo("Traslado", "2099-03-02", "EN SEGUIMIENTO")
        xNuevo("Anulado", "2099-03-01", "ANULADO")
        Dim xPrincipal As FrmPrincipal = Principal()
        ' The titles are read from the only DataGridView inside ReportViewer1; Single fails if
        ' there is none or more than one.
        Dim xTitulos As Func(Of String()) = Function() ZallefenWin.My.MyProject.Forms.FrmCalendario_Print.ReportViewer1.Controls.OfType(Of DataGridView).Single.Rows.
                                                Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("titulo").Value)).ToArray
        Ui.Hacer(Sub()
                     xPrincipal.TabCalendario.Select() : Clic(xPrincipal, "BtnImprimirEventos")
                     Assert.Same(xPrincipal, ZallefenWin.My.MyProject.Forms.FrmCalendario_Print.MdiParent)
                     Assert.Equal({"Traslado"}, xTitulos())
                 End Sub)
        ' Opened again, it shows the events as they are then, once each.
        xNuevo("Audiencia", "2099-03-01", "EN SEGUIMIENTO")
        Ui.Hacer(Sub()
                     xPrincipal.TabCalendario.Select() : Clic(xPrincipal, "BtnImprimirEventos")
                     Assert.Equal({"Audiencia", "Traslado"}, xTitulos())
                     xPrincipal.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Web_PortalesEnlacesOdmynYClub()
        Carpeta.Actualizada()
        Dim xLog As String = Path.GetFullPath("xdg-open.log")
        ' The addresses the program opens are expected, one per line, in the file named by
        ' XDG_OPEN_LOG.
        Environment.SetEnvironmentVariable("XDG_OPEN_LOG", xLog)
        Dim xPrincipal As FrmPrincipal = Principal()
        Ui.Hacer(Sub()
                     ' A double-click opens the chosen entry's address; on no entry, nothing.
                     xPrincipal.TabExpedientesWeb.Select() : Clic(xPrincipal, "BtnExpedientesWeb")
                     ' Index -1 selects nothing, so this double-click opens no address. Entry 2
                     ' here and entry 11 of the links list each add one line to the log.
                     DobleClic(ZallefenWin.My.MyProject.Forms.FrmExpedientesWeb.ListExpedientesWeb, -1)
                     DobleClic(ZallefenWin.My.MyProject.Forms.FrmExpedientesWeb.ListExpedientesWeb, 2)
                     xPrincipal.TabLinks.Select() : Clic(xPrincipal, "BtnLinks")
                     DobleClic(ZallefenWin.My.MyProject.Forms.FrmLinksdeInteres.ListExpedientesWeb, 11)
                     xPrincipal.TabODMYN.Select() : Clic(xPrincipal, "BtnODMYN")
                     Assert.Equal("http://www.sitio-soporte.example/odmyn/index.php", ZallefenWin.My.MyProject.Forms.FrmODMYN.WebKitBrowser1.Url.ToString)
                     ' The club's buttons merge into the ribbon: back, forward and home move in its history.
                     xPrincipal.TabClubZallefen.Select() : Clic(xPrincipal, "BtnClub")
                     Dim xWeb As WebKit.WebKitBrowser = ZallefenWin.My.MyProject.Forms.FrmClubZallefen.WebKitBrowser1
                     Dim xInicio As String = "http://www.portal-club.example/beneficios/"
                     Assert.Equal(xInicio, xWeb.Url.ToString)
                     ' History trace: inicio, then ofertas; Previous goes back to inicio, and Next
                     ' goes forward to ofertas. Home then navigates to inicio as a new entry, so
                     ' Next has nowhere to go and the address stays inicio.
                     xWeb.Navigate("http://www.portal-club.example/ofertas")
                     Clic(xPrincipal.RibbonControl1, "BtnPrevious")
                     Assert.Equal(xInicio, xWeb.Url.ToString)
                     Clic(xPrincipal.RibbonControl1, "BtnNext")
                     Assert.Equal("http://www.portal-club.example/ofertas", xWeb.Url.ToString)
                     Clic(xPrincipal.RibbonControl1, "BtnHome")
                     Clic(xPrincipal.RibbonControl1, "BtnNext")
                     Assert.Equal(xInicio, xWeb.Url.ToString)
                 End Sub)
        ' The openings are written outside the window thread, so the log is polled until it has
        ' two lines. The pause leaves time for any extra line to show up and fail the comparison.
        Ui.Esperar(Function() File.Exists(xLog) AndAlso File.ReadAllLines(xLog).Length >= 2)
        Threading.Thread.Sleep(500)
        ' The lines are sorted because the two openings may finish in either order.
        Assert.Equal({"http://mev.scba.gov.ar/loguin.asp", "http://www.anses.gob.ar/"}, File.ReadAllLines(xLog).OrderBy(Function(l) l))
        Ui.Hacer(Sub() xPrincipal.Close())
    End Sub

End Class
