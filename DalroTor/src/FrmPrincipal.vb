Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.IO.Path
Imports System.Net
Imports System.Net.NetworkInformation

Imports Ionic.Zip

''' <summary>
''' Updates an installed application from this form. Once the warning dialog is accepted, it ends
''' the program's running processes and pings the server. It then downloads one or both zip
''' packages, as chosen by the checkboxes, into an updates folder under the startup path, and
''' extracts them over the install folder or its bases folder. ActualizarSistema drives the
''' sequence: CerrarZallefen and EsZallefen find and end the processes, Progreso and ListLog report
''' each step, and Extraer unpacks. The flag xActualizado is shared with FormClosing, and
''' xAceptarLicencia is public and is not set anywhere in this form.
''' </summary>
Public Class FrmPrincipal
    'Respuesta al popup de advertencia
    Public xAceptarLicencia As Boolean
    'Bandera de proceso de Actualizacion
    Private xActualizando As Boolean
    'Bandera de proceso de Actualizacion Finalizada
    Private xActualizado As Boolean

    Private Declare Function URLDownloadToFile Lib "urlmon" Alias "URLDownloadToFileA" (ByVal pCaller As Long, ByVal szURL As String, ByVal szFileName As String, ByVal dwReserved As Long, ByVal lpfnCB As Long) As Long

#Region "Basico"

    Private Sub BtnCancelar_Click(sender As Object, e As EventArgs) Handles BtnCancelar.Click
        If xActualizando = True Then
            Me.Close()
            Exit Sub
        End If
        Me.Close()
    End Sub
    ''' <summary>
    ''' Every close passes through here, including BtnCancelar's. End stops the whole process at
    ''' once. Before a finished update the user is asked first, and answering No cancels the close.
    ''' </summary>
    Private Sub FrmPrincipal_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        'Cerrando
        If xActualizado = False Then
            If MsgBox("¿ Esta seguro de salir del Actualizador de Zallefen® ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Actualizador Zallefen®") = MsgBoxResult.Yes Then
                End
            Else
                e.Cancel = True
            End If
        Else
            End
        End If
    End Sub
    Private Sub LinkWeb_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkWeb.LinkClicked
        'Direccionar navegador a nuestra web
        Navegador.Abrir("http://www.vendor.example")
    End Sub
    Private Sub LinkMail_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkMail.LinkClicked
        'Direccionar a cliente de correo
        Navegador.Abrir("mailto:info@vendor.example?subject=Mail desde Actualizador Zallefen")
    End Sub

#End Region

#Region "Funcionalidad"

    Private Sub BtnActualizar_Click(sender As Object, e As EventArgs) Handles BtnActualizar.Click
        'Proceso de Actualizacion
        ActualizarSistema()
    End Sub
    ''' <summary>
    ''' Returns True when no matching process exists or all were killed. It returns False when the
    ''' lookup or any Kill throws, for example when access is denied or a process has already
    ''' exited. Kill gives the program no chance to save its work.
    ''' </summary>
    Private Function CerrarZallefen() As Boolean
        Try
            'MatarZallefen
            'Inicializamos Proceso
            Dim Proceso As Process
            'Creamos Array con los procesos actualmente en ejecucion
            Dim NombreProceso As String = "Zallefen"
            Dim Procesos As Array = Process.GetProcessesByName(NombreProceso)
            'Bajo Mono Zallefen corre como "mono Zallefen.exe" y su nombre de proceso es el de mono
            If Procesos.Length = 0 AndAlso IO.Directory.Exists("/proc") Then
                Procesos = Process.GetProcesses().Where(Function(xP) EsZallefen(xP.Id)).ToArray()
            End If
            'Recorremos array de procesos asignando a la variable y matamos si esta en la lista
            For Each Proceso In Procesos
                Proceso.Kill()
            Next
            CerrarZallefen = True
        Catch ex As Exception
            CerrarZallefen = False
        End Try
    End Function
    Private Function EsZallefen(ByVal xfId As Integer) As Boolean
        'Linea de comandos del proceso sin las opciones: mono, el programa y sus argumentos
        Try
            ' cmdline holds arguments separated by NUL. Dropping the options lets "mono --debug
            ' Zallefen.exe x" become mono, Zallefen.exe, x, and the empty piece after the trailing
            ' NUL does no harm.
            Dim xArgs() As String = IO.File.ReadAllText("/proc/" & xfId & "/cmdline").Split(ControlChars.NullChar).Where(Function(xA) Not xA.StartsWith("-")).ToArray()
            ' For example, "/usr/bin/mono-sgen" and "/opt/app/Zallefen.exe" match, because
            ' GetFileName strips the folders. A process that exits or has an unreadable file
            ' throws and counts as no match.
            Return xArgs.Length > 1 AndAlso GetFileName(xArgs(0)).StartsWith("mono") AndAlso GetFileName(xArgs(1)) = "Zallefen.exe"
        Catch ex As Exception
            Return False
        End Try
    End Function
    Private Sub ActualizarSistema()
        'Activamos Advertencia
        FrmAdvertencia.ShowDialog()
        ' If the warning is declined, the method does nothing.
        If xAceptarLicencia = True Then
            'Control de Cerrar Zallefen
            If CerrarZallefen() = False Then
                MsgBox("Para Continuar con la Actualizacion debe cerrar Zallefen.", MsgBoxStyle.Critical)
                Exit Sub
            End If
            'Change puntero
            Cursor = Cursors.WaitCursor
            'Inhabilitamos Boton Actualizar
            BtnActualizar.Enabled = False
            'Activamos Proceso de Actualizacion
            xActualizando = True
            'Eliminamos nodos pre-existentes
            ListLog.Items.Clear()
            'Visualizamos Progreso
            ListLog.Visible = True
            ProgressBar.Text = "0 %"
            ProgressBar.Value = 0
            ProgressBar.Visible = True
            'Creamos Objeto Ping
            Dim xPing As Ping = New Ping
            'Creamos objeto WebClient
            Application.DoEvents()
            Dim WebClient As WebClient = New WebClient
            'Intentamos conexion
            Try
                'Progreso(Barra):10%
                Progreso("10")
                'Iniciamos Log
                ListLog.Items.Add("Conectando a Servidor Zallefen®", 1)
                Application.DoEvents()
                'Ping a servidor
                Dim xRespuesta As PingReply = xPing.Send("www.vendor.example", 30)
                If xRespuesta.Status = Net.NetworkInformation.IPStatus.Success Then
                    ' Each step adds a log item with image 1 and then sets its image to 2 when
                    ' done. The Catch sets image 0 on whichever item was last added, so the failed
                    ' step is the one marked.
                    ListLog.Items(ListLog.Items.Count - 1).ImageIndex = 2
                Else
                    ListLog.Items(ListLog.Items.Count - 1).ImageIndex = 0
                End If
                'Ciclo de Descarga de Archivos
                'Iniciamos Log
                ListLog.Items.Add("Verificando Integridad de repositorio", 1)
                'Progreso(Barra):20%
                Progreso("20")
                Application.DoEvents()
                ' DownloadFile does not create folders, so updates must exist before either
                ' download.
                If IO.Directory.Exists(Application.StartupPath + "/updates") = False Then
                    MkDir(Application.StartupPath + "/updates/")
                End If
                ListLog.Items(ListLog.Items.Count - 1).ImageIndex = 2
                Application.DoEvents()
                'Iniciamos Log
                If CheckBoxX1.Checked = True Then
                    ListLog.Items.Add("Descargando Sistema Zallefen®", 1)
                    'Progreso(Barra):30%
                    Progreso("30")
                    Application.DoEvents()
                    '******************************
                    'INICIAMOS TAREA DE DESCARGA
                    WebClient.DownloadFile(New Uri("https://www.vendor.example/updates/fojaswin.zip"), Application.StartupPath + "/updates/fojaswin.zip")
                    WebClient.Dispose()
                    '******************************
                    'Indicamos Progreso
                    ListLog.Items(ListLog.Items.Count - 1).ImageIndex = 2
                    'Iniciamos Instalacion
                    ListLog.Items.Add("Instalando Sistema Zallefen®", 1)
                    'Progreso(Barra):40%
                    Progreso("40")
                    Application.DoEvents()
                    '******************************
                    'Llamamos a Funcion de Extraccion
                    Extraer(Application.StartupPath + "/updates/fojaswin.zip", Application.StartupPath + "/")
                    '******************************
                    'Indicamos Progreso
                    ListLog.Items(ListLog.Items.Count - 1).ImageIndex = 2
                End If

                Progreso("50")
                Application.DoEvents()
                ' The legislation package is handled on its own, so either package can be updated
                ' without the other.
                If CheckBoxX2.Checked = True Then
                    'Descargando Archivo Info
                    'Iniciamos Log
                    ListLog.Items.Add("Descargando Base de Legislación", 1)
                    Progreso("60")
                    Application.DoEvents()
                    '******************************
                    'INICIAMOS TAREA DE DESCARGA
                    WebClient.DownloadFile(New Uri("https://www.vendor.example/updates/info.zip"), Application.StartupPath + "/updates/info.zip")
                    WebClient.Dispose()
                    '******************************
                    'Indicamos Progreso
                    ListLog.Items(ListLog.Items.Count - 1).ImageIndex = 2
                    'Iniciamos Instalacion
                    ListLog.Items.Add("Instalando Base de Legislación", 1)
                    Progreso("70")
                    Application.DoEvents()
                    '******************************
                    'Llamamos a Funcion de Extraccion
                    Extraer(Application.StartupPath + "/updates/info.zip", Application.StartupPath + "/bases/")
                    '******************************
                    'Indicamos Progreso
                    ListLog.Items(ListLog.Items.Count - 1).ImageIndex = 2
                End If
                Progreso("80")
                Application.DoEvents()
                'Indicamos Progreso
                ListLog.Items.Add("Finalizando Proceso de Actualización de Zallefen®", 1)
                Progreso("90")
                Application.DoEvents()
                ListLog.Items(ListLog.Items.Count - 1).ImageIndex = 2
                Progreso("100")
                ListLog.Items.Add("Proceso de Actualización Finalizado.", 2)
                Application.DoEvents()
                ' xActualizado is set only after this point, so closing the form from then on ends
                ' the process without asking.
                MsgBox("El Proceso de Actualizacion ha finalizado.", MsgBoxStyle.Information)
            Catch exc As Exception
                'Excepcion
                MessageBox.Show(exc.Message)
                'Fallo
                Progreso("0")
                ' The UI is reset so the update can be tried again. xActualizado stays False, so
                ' closing still asks first.
                ListLog.Items(ListLog.Items.Count - 1).ImageIndex = 0
                'Salimos
                xActualizando = False
                BtnActualizar.Enabled = True
                Cursor = Cursors.Default
                Exit Sub
            End Try
            'Desactivamos Proceso de Actualizacion
            xActualizando = False
            'Activamos Proceso de Actualizacion Finalizada
            xActualizado = True
            'Habilitamos Boton Actualizar
            BtnActualizar.Enabled = True
            Cursor = Cursors.Default
        End If
    End Sub
    ''' <summary>
    ''' The string is converted to Integer when it is assigned to Value. The callers pass "0" to
    ''' "100" in steps of ten.
    ''' </summary>
    Private Sub Progreso(ByVal xValue As String)
        ProgressBar.Value = xValue
        ProgressBar.Text = xValue + " % "
    End Sub

#Region "MetodosComprimir"

    ''' <summary>
    ''' Each entry gets the password before it is extracted. Entry paths are placed under
    ''' xfRutaExtraccion, and existing files are replaced without a prompt. Using disposes the
    ''' archive even when an extraction throws, and the exception reaches ActualizarSistema's Catch.
    ''' </summary>
    Private Sub Extraer(ByVal xfArchivoZip As String, ByVal xfRutaExtraccion As String)
        Using xComprimido As ZipFile = ZipFile.Read(xfArchivoZip)
            Dim xContenido As ZipEntry
            For Each xContenido In xComprimido
                xContenido.Password = "ZIP_PASSWORD_PLACEHOLDER"
                xContenido.Extract(xfRutaExtraccion, ExtractExistingFileAction.OverwriteSilently)
            Next
        End Using
    End Sub

#End Region

#End Region

End Class
