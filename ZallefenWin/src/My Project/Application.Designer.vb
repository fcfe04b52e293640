Option Strict On
Option Explicit On

Namespace My

    'Inicio de la aplicacion: crea la base si falta, pide el ingreso, muestra FrmSplash y deja a
    'FrmPrincipal (que muestra FrmSplash) como ventana principal: el programa termina al cerrarla.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            ' A fresh install's database comes from the schema shipped with the program, written
            ' through CBase so that it carries CBase's password.
            If Not Global.System.IO.File.Exists("bases/zallefen.db") Then
                Dim xBase As New Global.ZallefenDatos.CBase
                xBase.GrabarEnBase(Global.System.IO.File.ReadAllText("bases/zallefen.sql"))
            End If
            If Global.ZallefenWin.FrmLogin.ShowDialog() <> Global.System.Windows.Forms.DialogResult.OK Then End
            ' The splash's timer shows FrmPrincipal and hides the splash, which ends ShowDialog. The
            ' splash starts it when activated; without a window manager Mono never activates a
            ' window, so it is also started once the splash shows.
            AddHandler Global.ZallefenWin.FrmSplash.Shown, Sub() Global.ZallefenWin.FrmSplash.Timer1.Start()
            Global.ZallefenWin.FrmSplash.ShowDialog()
            Me.MainForm = Global.ZallefenWin.FrmPrincipal
        End Sub
    End Class
End Namespace
