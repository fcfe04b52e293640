Imports System.IO
Imports System.Net
Imports Xunit
Imports ZallefenDatos

''' <summary>
''' DalroTor's update from its FrmPrincipal against the stand-in site. DalroTor downloads and extracts
''' into Application.StartupPath (tests/bin), and the legislation is read from there, so that is the
''' working folder here. No form is allowed to close: its FormClosing ends the process (the tests answer No).
''' </summary>
Public Class DalroTorTests

    Private Sub Limpiar()
        File.Delete("bases/info.db")
        File.Delete("bases/modcct.db")
        If Directory.Exists("updates") Then Directory.Delete("updates", True)
    End Sub

    ''' <summary>Presses Actualizar and answers FrmAdvertencia with the button xfBoton chooses.</summary>
    Private Function Actualizar(ByVal xfBoton As Func(Of DalroTor.FrmAdvertencia, Button)) As DalroTor.FrmPrincipal
        Dim xForm = Ui.Hacer(Function()
                                 DalroTor.My.MyProject.Forms.FrmPrincipal.Show()
                                 Return DalroTor.My.MyProject.Forms.FrmPrincipal
                             End Function)
        Ui.Lanzar(Sub() xForm.BtnActualizar.PerformClick())
        Dim xAviso = Ui.Ventana(Of DalroTor.FrmAdvertencia)()
        Ui.Hacer(Sub() xfBoton(xAviso).PerformClick())
        Ui.Terminar()
        Return xForm
    End Function

    <Fact>
    Public Sub Actualizar_RechazadaAceptadaYSinServidor()
        Servidor.Iniciar()
        Directory.SetCurrentDirectory(Application.StartupPath)
        Limpiar()
        Try
            Actualizar(Function(a) a.BtnRechazar)
            Assert.False(Directory.Exists("updates"))

            Ui.Mensajes.Clear()
            Dim xForm = Actualizar(Function(a) a.BtnAceptar)
            Assert.Equal({"El Proceso de Actualizacion ha finalizado."}, Ui.Mensajes)
            Assert.Equal(100, Ui.Hacer(Function() xForm.ProgressBar.Value))
            Assert.Equal(Enumerable.Repeat(2, 8), Ui.Hacer(Function() xForm.ListLog.Items.Cast(Of ListViewItem).Select(Function(i) i.ImageIndex).ToList))
            Assert.Equal("LEY_20744", Ui.Hacer(Function() New CLegislacion().LegislacionparaBusqueda("LEY", "20744")).Tables(0).Rows(0)("id"))
            Assert.Equal(2, Ui.Hacer(Function() New CModelos().ConvenioparaBusqueda("Demanda", "TODAS LAS CATEGORIAS")).Tables(0).Rows.Count)

            ' A failed download shows its message and leaves the window ready for another try.
            Servidor.Detener()
            Dim xEsperado As String = Assert.Throws(Of WebException)(Sub() Call New WebClient().DownloadData("https://www.vendor.example/updates/info.zip")).Message
            Ui.Mensajes.Clear()
            Actualizar(Function(a) a.BtnAceptar)
            Assert.Equal({xEsperado}, Ui.Mensajes)
            Assert.Equal(0, Ui.Hacer(Function() xForm.ProgressBar.Value))
            Assert.True(Ui.Hacer(Function() xForm.BtnActualizar.Enabled AndAlso xForm.Cursor Is Cursors.Default))
        Finally
            Servidor.Iniciar()
            Limpiar()
        End Try
    End Sub

    <Fact>
    Public Sub Actualizar_PaqueteDaniadoYNombreSinResolver()
        Servidor.Iniciar()
        Directory.SetCurrentDirectory(Application.StartupPath)
        Dim xPaquete As String = Path.GetFullPath(Path.Combine(Application.StartupPath, "../../stubs/Servidor/bin/sitio/updates/info.zip"))
        Dim xOriginal() As Byte = File.ReadAllBytes(xPaquete)
        Dim xHosts As String = File.ReadAllText("/etc/hosts")
        Try
            ' A package that is not a zip stops the update with the message of its reading.
            File.WriteAllText(xPaquete, "no es un zip")
            Ui.Mensajes.Clear()
            Dim xForm = Actualizar(Function(a) a.BtnAceptar)
            Assert.Single(Ui.Mensajes)
            Assert.Equal(0, Ui.Hacer(Function() xForm.ProgressBar.Value))
            Assert.Equal(0, Ui.Hacer(Function() xForm.ListLog.Items(xForm.ListLog.Items.Count - 1).ImageIndex))

            ' So does a site whose name does not resolve, from the first step.
            File.WriteAllText("/etc/hosts", String.Join(vbLf, xHosts.Split(CChar(vbLf)).Where(Function(l) Not l.Contains("www.vendor.example"))))
            Dim xEsperado As String = Assert.ThrowsAny(Of Exception)(Function() New NetworkInformation.Ping().Send("www.vendor.example", 30)).Message
            Ui.Mensajes.Clear()
            Actualizar(Function(a) a.BtnAceptar)
            Assert.Equal({xEsperado}, Ui.Mensajes)
            Assert.Equal(1, Ui.Hacer(Function() xForm.ListLog.Items.Count))
        Finally
            File.WriteAllText("/etc/hosts", xHosts)
            File.WriteAllBytes(xPaquete, xOriginal)
            Limpiar()
        End Try
    End Sub

    <Fact>
    Public Sub Enlaces_LleganAXdgOpenYSalirPregunta()
        Dim xLog As String = Path.Combine(Carpeta.Nueva(), "xdg-open.log")
        Environment.SetEnvironmentVariable("XDG_OPEN_LOG", xLog)
        ' A new window: after an update the default one ends the process on closing, without asking.
        Dim xForm As DalroTor.FrmPrincipal = Ui.Hacer(Function() New DalroTor.FrmPrincipal)
        Ui.Mensajes.Clear()
        Ui.Contestar("No")
        Ui.Hacer(Sub()
                     xForm.Show()
                     Dim xClic = GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                     For Each xEnlace In {xForm.LinkWeb, xForm.LinkMail}
                         xClic.Invoke(xEnlace, {New LinkLabelLinkClickedEventArgs(xEnlace.Links(0))})
                     Next
                     xForm.BtnCancelar.PerformClick()
                     Assert.True(xForm.Visible)
                     xForm.Hide()
                 End Sub)
        Assert.Equal({"¿ Esta seguro de salir del Actualizador de Zallefen® ?"}, Ui.Mensajes)
        Ui.Esperar(Function() File.Exists(xLog) AndAlso File.ReadAllLines(xLog).Length = 2)
        Assert.Equal({"http://www.vendor.example", "mailto:info@vendor.example?subject=Mail desde Actualizador Zallefen"}, File.ReadAllLines(xLog).OrderBy(Function(l) l))
    End Sub

End Class
