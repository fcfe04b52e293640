Imports System.IO
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports Xunit
Imports ZallefenDatos
Imports ZallefenWin
Imports DevExpress.XtraPrinting

''' <summary>
''' FrmEscritos_Nuevo as a case file opens it: paper presets, the page label, FrmEscritos_Imprimir's
''' options to the print preview, a file opened with BtnAbrirEscrito; and the pages IMPRIMIR chooses.
''' </summary>
Public Class EscritosTests

    Private Function Caja(ByVal xfEditor As FrmEscritos_Nuevo) As RichTextBox
        Return DirectCast(xfEditor.Richeditcontrol1.Controls(0), RichTextBox)
    End Function

    ''' <summary>Opens xfArchivo with BtnAbrirEscrito, choosing file type xfTipo (1 to 5) in the dialog.</summary>
    Private Sub Abrir(ByVal xfEditor As FrmEscritos_Nuevo, ByVal xfArchivo As String, ByVal xfTipo As Integer)
        Ui.Lanzar(Sub() Hallar(Of Button)(xfEditor, "BtnAbrirEscrito").PerformClick())
        Ui.ElegirArchivo(xfArchivo, xfTipo)
        Ui.Terminar()
    End Sub

    ''' <summary>
    ''' The pages of the open print preview (one pixel per point), then closed: each page's left margin
    ''' in cm, by its leftmost ink, and a fingerprint of its image. Blank pages are left out: a copy
    ''' that ends on a full page carries its last line break onto one.
    ''' </summary>
    Private Function Hojas() As List(Of (Margen As Integer, Huella As String))
        Dim xVista As VistaPrevia = Ui.Ventana(Of VistaPrevia)()
        Return Ui.Hacer(Function()
                            Dim xRes As New List(Of (Margen As Integer, Huella As String))
                            For Each xHoja In xVista.Controls.OfType(Of FlowLayoutPanel).Single.Controls.OfType(Of PictureBox)
                                Dim xImagen As Bitmap = DirectCast(xHoja.Image, Bitmap)
                                Dim xDatos = xImagen.LockBits(New Rectangle(Point.Empty, xImagen.Size), ImageLockMode.ReadOnly, PixelFormat.Format32bppArgb)
                                Dim xBytes(xDatos.Stride * xImagen.Height - 1) As Byte
                                Marshal.Copy(xDatos.Scan0, xBytes, 0, xBytes.Length)
                                xImagen.UnlockBits(xDatos)
                                Dim xTinta = Enumerable.Range(0, xBytes.Length \ 4).Where(Function(p) xBytes(p * 4) < 128).Select(Function(p) p Mod (xDatos.Stride \ 4)).DefaultIfEmpty(-1).Min
                                If xTinta >= 0 Then xRes.Add((CInt(Math.Round(xTinta * 2.54 / 72)), Convert.ToBase64String(MD5.Create.ComputeHash(xBytes))))
                            Next
                            xVista.Close()
                            Return xRes
                        End Function)
    End Function

    ''' <summary>Prints through FrmEscritos_Imprimir with its page option xfOpcion and doble faz xfDobleFaz.</summary>
    Private Function Opciones(ByVal xfEditor As FrmEscritos_Nuevo, ByVal xfOpcion As Func(Of FrmEscritos_Imprimir, RadioButton), ByVal xfDobleFaz As Boolean) As Integer()
        Ui.Hacer(Sub() Hallar(Of Button)(xfEditor, "BtnImprimir").PerformClick())
        Dim xOpciones As FrmEscritos_Imprimir = Ui.Ventana(Of FrmEscritos_Imprimir)()
        Assert.Equal({"5", "2", "5", "2"}, Ui.Hacer(Function() {xOpciones.TxtMargSup.Text, xOpciones.TxtMargInf.Text, xOpciones.TxtMargIzq.Text, xOpciones.TxtMargDer.Text}))
        Ui.Lanzar(Sub()
                      xfOpcion(xOpciones).PerformClick()
                      xOpciones.ChkDobleFaz.Checked = xfDobleFaz
                      xOpciones.ButtonX1.PerformClick()
                  End Sub)
        Dim xMargenes As Integer() = Hojas().Select(Function(h) h.Margen).ToArray
        Ui.Terminar()
        Return xMargenes
    End Function

    <Fact>
    Public Sub Escritos_AcordadasPaginasImpresionYAbrir()
        Carpeta.Actualizada()
        File.WriteAllText("prueba.rtf", "{\rtf1\ansi{\fonttbl{\f0 Times New Roman;}}\f0\fs24 Texto {\b RTF} de prueba\par\qr Derecha\par}")
        Dim xFichas As FrmFichas_ABM = Ui.Hacer(Function() ZallefenWin.My.MyProject.Forms.FrmFichas_ABM)
        Ui.Hacer(Sub()
                     xFichas.Show()
                     xFichas.TxtActor.Text = "PAZ" : xFichas.TxtDemandado.Text = "SOSA" : xFichas.TxtProceso.Text = "DAÑOS"
                     xFichas.TxtExpediente.Text = "9/2026" : xFichas.TxtJuzgado.Text = "Juzgado Civil 3"
                     Hallar(Of Button)(xFichas, "BtnGuardar").PerformClick()
                     Hallar(Of Button)(xFichas, "BtnEscrito").PerformClick()
                 End Sub)
        Dim xEditor As FrmEscritos_Nuevo = Ui.Ventana(Of FrmEscritos_Nuevo)()
        Dim xPaginas As Func(Of String) = Function() xEditor.LblPaginas.Text
        Dim xPapel As Func(Of PaperKind) = Function() xEditor.Richeditcontrol1.Document.Sections(0).Page.PaperKind
        ' The label follows the text: a body typed under the title fills a second A4 page, which
        ' Legal paper (CSJN) holds on one.
        Assert.Equal("  Paginas 1", Ui.Hacer(xPaginas))
        Ui.Hacer(Sub()
                     Caja(xEditor).Select(6, 0)
                     Caja(xEditor).SelectedText = String.Concat(Enumerable.Range(1, 40).Select(Function(n) vbLf & "Renglon " & n))
                 End Sub)
        Assert.Equal("  Paginas 2", Ui.Hacer(xPaginas))
        Ui.Hacer(Sub()
                     Hallar(Of Button)(xEditor, "BtnAcorSCJN").PerformClick()
                     Caja(xEditor).AppendText(" ")
                 End Sub)
        Assert.Equal((PaperKind.Legal, "  Paginas 1"), Ui.Hacer(Function() (xPapel(), xPaginas())))
        Ui.Hacer(Sub()
                     Hallar(Of Button)(xEditor, "BtnAcorSCBA").PerformClick()
                     Caja(xEditor).AppendText(" ")
                 End Sub)
        Assert.Equal((PaperKind.A4, "  Paginas 2"), Ui.Hacer(Function() (xPapel(), xPaginas())))

        ' Print options: an empty margin is refused with its message, the window staying open and
        ' nothing printed; doble faz swaps page 2's margins (left 2 cm); odd pages give page 1, even
        ' pages page 2.
        Ui.Hacer(Sub() Hallar(Of Button)(xEditor, "BtnImprimir").PerformClick())
        Dim xOpciones As FrmEscritos_Imprimir = Ui.Ventana(Of FrmEscritos_Imprimir)()
        Ui.Mensajes.Clear()
        Ui.Lanzar(Sub()
                      xOpciones.TxtMargSup.Text = ""
                      xOpciones.ButtonX1.PerformClick()
                  End Sub)
        Ui.Terminar()
        Assert.Equal({"Verifique el valor del Margen Superior."}, Ui.Mensajes)
        Assert.True(Ui.Hacer(Function() xOpciones.Visible AndAlso Not Application.OpenForms.OfType(Of VistaPrevia).Any))
        Ui.Hacer(Sub() xOpciones.Close())
        Dim xCopia As Func(Of String) = Function() xEditor.RichEditControl2.Controls(0).Text
        Assert.Equal({5, 2}, Opciones(xEditor, Function(o) o.OpcPaginas1, True))
        Assert.Equal({5}, Opciones(xEditor, Function(o) o.OpcPaginas2, True))
        Assert.StartsWith("TITULO" & vbLf & "Renglon 1" & vbLf, Ui.Hacer(xCopia))
        Assert.Equal({5}, Opciones(xEditor, Function(o) o.OpcPaginas3, False))
        Assert.Contains("JUZ/TRIB : Juzgado Civil 3", Ui.Hacer(xCopia))
        Assert.DoesNotContain("TITULO", Ui.Hacer(xCopia))

        Abrir(xEditor, "prueba.rtf", 4)
        Assert.Equal("Texto RTF de prueba" & vbLf & "Derecha", Ui.Hacer(Function() Caja(xEditor).Text.TrimEnd(CChar(vbLf))))
        Ui.Contestar("Yes")
        Ui.Hacer(Sub()
                     xEditor.Close()
                     xFichas.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Imprimir_PaginasElegidasYMargenesEspejados()
        Carpeta.Actualizada()
        File.WriteAllText("largo.txt", String.Join(vbLf, Enumerable.Range(1, 200).Select(Function(n) "Renglon " & n)))
        File.WriteAllText("corto.txt", "Una sola pagina")
        Dim xEditor As FrmEscritos_Nuevo = Ui.Hacer(Function() ZallefenWin.My.MyProject.Forms.FrmEscritos_Nuevo)
        Ui.Hacer(Sub() xEditor.Show())
        Abrir(xEditor, "largo.txt", 5)
        Ui.Hacer(Sub() Hallar(Of Button)(xEditor, "BtnAcorSCBA").PerformClick())
        Dim xImprimir = Function(xfTipo As String, xfDobleFaz As Boolean)
                            Ui.Lanzar(Sub() xEditor.IMPRIMIR(xfTipo, 5, 2, 5, 2, xfDobleFaz, False, "pie"))
                            Return Hojas()
                        End Function
        ' With doble faz the back sides (even pages) swap left and right; odd and even pages are
        ' the same pages as in the whole document.
        Dim xTodas = xImprimir("completo", True)
        Assert.Equal({5, 2, 5, 2, 5}, xTodas.Select(Function(h) h.Margen))
        Assert.Equal({5, 5, 5, 5, 5}, xImprimir("completo", False).Select(Function(h) h.Margen))
        Assert.Equal({0, 2, 4}.Select(Function(i) xTodas(i)), xImprimir("impares", True))
        Assert.Equal({1, 3}.Select(Function(i) xTodas(i)), xImprimir("pares", True))
        ' A one-page filing has no even page.
        Abrir(xEditor, "corto.txt", 5)
        Assert.Empty(xImprimir("pares", True))
        Ui.Contestar("Yes")
        Ui.Hacer(Sub() xEditor.Close())
    End Sub

End Class

''' <summary>The new-version notice that FrmPrincipal shows when the service has a newer version.</summary>
Public Class VersionNuevaTests

    <Fact>
    Public Sub VersionNueva_ClicAbreLaPaginaYCierra()
        Servidor.Iniciar()
        Dim xLog As String = Path.Combine(Carpeta.Nueva(), "xdg-open.log")
        Environment.SetEnvironmentVariable("XDG_OPEN_LOG", xLog)
        Dim xDatos As New CSQLite
        xDatos.ArreglarCalendario()
        Dim xPrincipal As FrmPrincipal = Ui.Hacer(Function() New FrmPrincipal)
        Ui.Hacer(Sub() xPrincipal.Show())
        Dim xAviso As FrmVersionNueva = Ui.Ventana(Of FrmVersionNueva)()
        Assert.True(Ui.Hacer(Function() xAviso.ImportarDatos()))
        Ui.Hacer(Sub()
                     Dim xClic = GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                     xClic.Invoke(xAviso.PictureBox1, {EventArgs.Empty})
                     Assert.True(xAviso.IsDisposed)
                     Assert.Empty(Application.OpenForms.OfType(Of FrmPopUp))
                 End Sub)
        Ui.Esperar(Function() File.Exists(xLog))
        Assert.Equal({"http://www.vendor.example"}, File.ReadAllLines(xLog))
        Ui.Hacer(Sub() xPrincipal.Close())
    End Sub

End Class
