''' <summary>
''' A splash form runs a 100 ms timer that widens a progress bar by 55 pixels per tick and uses a
''' tick counter to run one startup stage on each of the first five ticks: a license message, a
''' connection message, database checks, directory checks and module loading. Once the next width
''' would pass 548, the bar is clamped, the main form is shown and the splash hides itself and stops
''' the timer and sound.
''' </summary>
Public Class FrmSplash
    Private xAvance As Integer
    Private xPaso As Integer
    Private xDatos As New ZallefenDatos.CSQLite
    Private xDatosF As New ZallefenDatos.CFichas
    Private xDatoscv As New ZallefenDatos.CConvenios
    Private xDatosMod As New ZallefenDatos.CModelos
    Private xDatosCal As New ZallefenDatos.CCalendario

    Private Sub FrmSplash_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Timer1.Interval = 100
        Timer1.Start()
    End Sub
    Private Sub FrmSplash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            My.Computer.Audio.Play("loading.wav", AudioPlayMode.Background)

        Catch ex As Exception

        End Try
        xAvance = 0
        xPaso = 0
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Example: from a width of 0, the tenth tick computes 550, so the splash ends there.
        xAvance = pb_avance.Width + 55

        ' The counter only increases, so each Select case runs at most once.
        xPaso = xPaso + 1
        If xAvance > 548 Then
            pb_avance.Width = 548
            LblProgress.Text = "Iniciando Entorno ..."
            ' DoEvents lets the label repaint before the main form is shown.
            Application.DoEvents()
            FrmPrincipal.Show()
            Me.Hide()
            Timer1.Stop()

            My.Computer.Audio.Stop()

        Else
            Select Case xPaso
                Case 1
                    LblProgress.Text = "Verificando Licencia..."
                    Application.DoEvents()
                Case 2
                    LblProgress.Text = "Conectando a la Base de Datos..."
                    Application.DoEvents()
                Case 3
                    LblProgress.Text = "Verificando la Base de Datos..."
                    Application.DoEvents()

                    ' These calls run on the UI thread, so the form does not repaint until they
                    ' all return.
                    xDatos.CampoSincroContacto()
                    xDatos.CampoSincroFichasCab()
                    xDatos.CampoFueroFicha()
                    xDatos.CampoClasificacionContacto()
                    xDatos.TablaFichasIntervienen()
                    xDatos.CampoAvanceyAlertaFicha()
                    xDatos.ArreglarCalendario()
                    xDatosF.LlenarIdsFichasDet()
                    xDatos.CampoFechaMod()
                    xDatosCal.MigrarEventos()
                    xDatosCal.LlenarIdsEvento()
                    xDatosF.ActualizarFichasSinMov()


                Case 4
                    LblProgress.Text = "Verificando Directorio..."
                    Application.DoEvents()
                    xDatosF.RenombrarDirFichas()
                    xDatoscv.VerificarDirectorioConvenios()
                    xDatosMod.VerificarDirectorioModelos()
                Case 5
                    LblProgress.Text = "Cargando Modulos..."
                    ' Using the default instance creates FrmEscritos_Nuevo, and Dispose then
                    ' releases it.
                    FrmEscritos_Nuevo.Update()
                    FrmEscritos_Nuevo.Dispose()

                    Application.DoEvents()
            End Select

            pb_avance.Width = xAvance
        End If
    End Sub


End Class
