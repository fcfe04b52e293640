Imports System.IO
Imports Xunit
Imports ZallefenDatos
Imports ZallefenWin

''' <summary>
''' The start as My.Application joins it (FrmLogin, FrmSplash, FrmPrincipal), the version notice and
''' the calendar alerts, on one window thread against the stand-in server.
''' </summary>
Public Class InicioTests

    ''' <summary>Shows a new FrmLogin, signs in (typing xfUsuario and xfClave when given) and returns
    ''' what ShowDialog gave; a refused sign-in is then cancelled.</summary>
    Private Function Ingresar(Optional ByVal xfUsuario As String = Nothing, Optional ByVal xfClave As String = Nothing) As DialogResult
        ' xRes is set on the window thread inside the Lanzar action and read here only after
        ' Terminar has waited for that action to return, so it holds what ShowDialog gave.
        Dim xRes As DialogResult
        ' Lanzar does not wait, because ShowDialog keeps the window thread busy until the login
        ' closes; Ventana then waits until the FrmLogin is visible.
        Ui.Lanzar(Sub() xRes = New FrmLogin().ShowDialog())
        Dim xLogin As FrmLogin = Ui.Ventana(Of FrmLogin)()
        Ui.Hacer(Sub()
                     ' In a single-line If, every statement joined by colons belongs to the If, so
                     ' with no xfUsuario nothing is typed and ChkRecordar is left as is; the form
                     ' signs in with whatever it filled in itself.
                     If xfUsuario IsNot Nothing Then xLogin.TxtUsuario.Text = xfUsuario : xLogin.TxtPassword.Text = xfClave : xLogin.ChkRecordar.Checked = True
                     xLogin.BtnIngresar.PerformClick()
                     ' A refused sign-in leaves DialogResult at None; its message box is answered
                     ' by Hacer's waiting, and Cancel then closes the dialog so ShowDialog returns
                     ' Cancel. Without this click, Terminar would time out.
                     If xLogin.DialogResult = DialogResult.None Then xLogin.BtnCancelar.PerformClick()
                 End Sub)
        Ui.Terminar()
        Return xRes
    End Function

    <Fact>
    Public Sub Inicio_IngresoSplashPrincipalYAviso()
        Servidor.Iniciar()
        Carpeta.Nueva()
        File.Copy(Programa("config.xml"), "config.xml")
        File.Copy(Programa("loading.wav"), "loading.wav")
        ' Only the messages of the sign-ins below are kept, so the next assertion sees exactly one
        ' text.
        Ui.Mensajes.Clear()
        Assert.Equal(DialogResult.Cancel, Ingresar("abogado", "otra"))
        Assert.Equal({"Usuario o Contraseña Incorrecto." & vbCrLf & "Verifiquelos y vuelva a intentar."}, Ui.Mensajes)
        ' With the right password the dialog gives OK. Because ChkRecordar was checked, the rev
        ' table then holds the user and rec = "SI".
        Assert.Equal(DialogResult.OK, Ingresar("abogado", "clave123"))
        Assert.Equal({"abogado", "SI"}, Consulta("usuario", "SELECT user, rec FROM rev").Rows(0).ItemArray.Select(Function(v) CStr(v)).ToArray)
        ' Abiertos must report zero for the main database file once the sign-in has ended.
        Assert.Equal(0, Abiertos("bases/zallefen.db"))

        ' The splash, as the program shows it: its steps run, then it shows FrmPrincipal, which
        ' shows the notice of version 182 over the backdrop.
        Ui.Lanzar(Sub()
                      ' The default instance is used so that the splash the program reaches
                      ' through My.Forms is this one; Timer1 is started only once the splash is on
                      ' screen.
                      AddHandler ZallefenWin.My.MyProject.Forms.FrmSplash.Shown, Sub() ZallefenWin.My.MyProject.Forms.FrmSplash.Timer1.Start()
                      ZallefenWin.My.MyProject.Forms.FrmSplash.ShowDialog()
                  End Sub)
        ' Waits for the splash's ShowDialog to return before the version notice is looked for.
        Ui.Terminar()
        Dim xAviso As FrmVersionNueva = Ui.Ventana(Of FrmVersionNueva)()
        ' After the splash, both tables are still empty and the working folders exist.
        Assert.Equal(0, Consulta("usuario", "SELECT fuero, avance, fecha_mod FROM fichas_cab").Rows.Count)
        Assert.Equal(0, Consulta("usuario", "SELECT id_evento FROM calendarios").Rows.Count)
        Assert.True(Directory.Exists("fichas") AndAlso Directory.Exists("convenios") AndAlso Directory.Exists("modelos/cedulas"))
        Ui.Hacer(Sub()
                     Assert.True(ZallefenWin.My.MyProject.Forms.FrmPopUp.Visible)
                     xAviso.BtnBackUp.PerformClick()
                     ' BtnBackUp on the notice also hides FrmPopUp.
                     Assert.False(ZallefenWin.My.MyProject.Forms.FrmPopUp.Visible)
                     ' The modules open as MDI children; FrmCalculos' bars merge into TabCalculos.
                     Dim xPrincipal As FrmPrincipal = ZallefenWin.My.MyProject.Forms.FrmPrincipal
                     ' Controls.Find with searchAllChildren True reaches buttons nested inside the
                     ' ribbon; the first match is used.
                     DirectCast(xPrincipal.Controls.Find("BtnContactos", True)(0), Button).PerformClick()
                     Assert.Same(xPrincipal, ZallefenWin.My.MyProject.Forms.FrmContactos_Lista.MdiParent)
                     xPrincipal.TabCalculos.Select()
                     DirectCast(xPrincipal.Controls.Find("BtnCalculos", True)(0), Button).PerformClick()
                     Assert.Same(ZallefenWin.My.MyProject.Forms.FrmCalculos, xPrincipal.ActiveMdiChild)
                     ' The calculator button's grandparent being RibbonPanel3 shows that
                     ' FrmCalculos' bar has been merged into the ribbon.
                     Assert.Same(xPrincipal.RibbonPanel3, xPrincipal.Controls.Find("BtnCalculadora", True)(0).Parent.Parent)
                     xPrincipal.Close()
                     ZallefenWin.My.MyProject.Forms.FrmSplash.Close()
                 End Sub)
    End Sub

    <Fact>
    Public Sub Ingreso_SinConexionHastaCincoUsos()
        Servidor.Iniciar()
        Carpeta.Nueva()
        Dim xDatos As New CSQLite
        xDatos.ArreglarCalendario()
        Assert.Equal(DialogResult.OK, Ingresar("abogado", "clave123"))
        ' The first sign-in ran online, so the user and password are remembered before the server
        ' goes down.
        Servidor.Detener()
        Try
            ' The remembered user and password are filled in; offline use 5 is refused.
            For xUso As Integer = 2 To 4
                Assert.Equal(DialogResult.OK, Ingresar())
            Next
            ' The message list is cleared here so that the count below covers only the last two
            ' attempts: the fourth offline sign-in raises no message and the fifth raises exactly
            ' one.
            Ui.Mensajes.Clear()
            Assert.Equal(DialogResult.OK, Ingresar())
            ' Three offline sign-ins in the loop and one more succeed; the fifth offline one is
            ' refused.
            Assert.Equal(DialogResult.Cancel, Ingresar())
            Assert.Equal(1, Ui.Mensajes.Count)
            Assert.StartsWith("Ha ingresado 5 o mas veces sin conexion", Ui.Mensajes(0))
            Assert.Equal(0, Abiertos("bases/zallefen.db"))
            ' Without the service, FrmPrincipal shows no version notice.
            Ui.Hacer(Sub()
                         Dim xPrincipal As New FrmPrincipal
                         xPrincipal.Show()
                         ' DoEvents lets the work FrmPrincipal queues while showing run before the
                         ' check for a visible notice.
                         Application.DoEvents()
                         Assert.False(Application.OpenForms.OfType(Of FrmVersionNueva).Any(Function(f) f.Visible))
                         xPrincipal.Close()
                     End Sub)
        Finally
            ' Iniciar returns at once if port 80 already answers; here it restarts the server so
            ' that later tests find it running.
            Servidor.Iniciar()
        End Try
    End Sub

    <Fact>
    Public Sub Alertas_UnaVezPorEventoVencido()
        Carpeta.Nueva()
        Dim xDatos As New CSQLite
        xDatos.ArreglarCalendario()
        Dim xCal As New CCalendario
        For Each xEvento In {New With {.Titulo = "Vencido", .Hasta = Now.AddHours(-2), .Estado = "EN SEGUIMIENTO"},
                             New With {.Titulo = "Mas tarde", .Hasta = Now.AddHours(2), .Estado = "EN SEGUIMIENTO"},
                             New With {.Titulo = "Finalizado", .Hasta = Now.AddHours(-2), .Estado = "FINALIZADO"}}
            ' hora_hasta is built without padding, so an end at 14:05 is written "14:5". Vencido
            ' ended two hours ago, Mas tarde ends in two hours, and Finalizado is past but
            ' finished.
            xCal.ActualizarEvento(False, New CCalendario.xEvento With {.fecha_desde = Format(xEvento.Hasta, "yyyy-MM-dd"), .hora_desde = "8:00",
                .fecha_hasta = Format(xEvento.Hasta, "yyyy-MM-dd"), .hora_hasta = xEvento.Hasta.Hour & ":" & xEvento.Hasta.Minute,
                .titulo = xEvento.Titulo, .descripcion = "-", .ficha_asociada = "", .activar_alerta = "1", .estado = xEvento.Estado})
        Next
        Ui.Hacer(Sub()
                     Dim xPrincipal As New FrmPrincipal
                     xPrincipal.RevisarAlertas()
                     ' Two passes still leave a single alert: each due event raises it only once,
                     ' and neither the future nor the finished event raises one.
                     xPrincipal.RevisarAlertas()
                     Dim xAlertas = Application.OpenForms.OfType(Of FrmCalendario_Alerta).ToList
                     Assert.Equal(1, xAlertas.Count)
                     Assert.EndsWith("| Vencido", xAlertas(0).Label1.Text)
                     ' Finished through the alert, the event raises none again.
                     xAlertas(0).ButtonX1.PerformClick()
                     xPrincipal.RevisarAlertas()
                     Assert.Empty(Application.OpenForms.OfType(Of FrmCalendario_Alerta))
                     ' The form was never shown, so it is disposed rather than closed.
                     xPrincipal.Dispose()
                 End Sub)
    End Sub

End Class
