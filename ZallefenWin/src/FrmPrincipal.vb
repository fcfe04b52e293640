Imports ZallefenDatos
Imports Microsoft.Reporting.WinForms

Public Class FrmPrincipal
    Dim xDatosCal As New CCalendario
    ' The alerts already shown, by event and due time (postponing gives an event a new due time).
    Dim xAlertas As New List(Of String)

    Private Sub FrmPrincipal_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' 181 is this program's version, the one CLogin sends to the service.
        Dim xSistema As New CSistema
        If xSistema.Sistema("zallefen", 181) Then
            ' The backdrop dims this window. The notice is not modal: its button closes the
            ' backdrop too, and a form under a modal window does not close.
            FrmPopUp.Bounds = Me.Bounds
            FrmPopUp.Show(Me)
            FrmVersionNueva.ImportarDatos()
            FrmVersionNueva.Show(FrmPopUp)
        End If
        RevisarAlertas()
    End Sub

    ''' <summary>
    ''' Shows an alert for each followed event whose end date and hour have come, once.
    ''' </summary>
    Public Sub RevisarAlertas()
        Dim xEventos As DataSet = xDatosCal.EventosAlertas(Format(Now, "yyyy-MM-dd"), Format(Now, "HH:mm"))
        If xEventos.Tables.Count = 0 Then Exit Sub
        For Each xFila As DataRow In xEventos.Tables(0).Rows
            ' The query lists every event due up to today; the hour decides for today's.
            Dim xHora() As String = (xFila("hora_hasta").ToString & ":0").Split(":"c)
            Dim xVence As Date = CDate(xFila("fecha_hasta")).Date.AddHours(Val(xHora(0))).AddMinutes(Val(xHora(1)))
            Dim xClave As String = xFila("id_evento").ToString & " " & xVence
            If xVence <= Now AndAlso Not xAlertas.Contains(xClave) Then
                xAlertas.Add(xClave)
                ' The alert disposes itself on closing, so each one is a new window.
                Dim xAlerta As New FrmCalendario_Alerta
                xAlerta.xIDEvento = xFila("id_evento").ToString
                xAlerta.CargarDatos()
                xAlerta.Show()
            End If
        Next
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        RevisarAlertas()
    End Sub

    Private Sub Abrir(ByVal xfForm As Form)
        xfForm.MdiParent = Me
        xfForm.Show()
        xfForm.Activate()
    End Sub

    Private Sub BtnContactos_Click(sender As Object, e As EventArgs) Handles BtnContactos.Click
        Abrir(FrmContactos_Lista)
    End Sub

    Private Sub BtnFichas_Click(sender As Object, e As EventArgs) Handles BtnFichas.Click
        Abrir(FrmFichas_ABM)
    End Sub

    Private Sub BtnCalculos_Click(sender As Object, e As EventArgs) Handles BtnCalculos.Click
        Abrir(FrmCalculos)
    End Sub

    Private Sub BtnLegislacion_Click(sender As Object, e As EventArgs) Handles BtnLegislacion.Click
        Abrir(FrmLegislacion)
    End Sub

    Private Sub BtnExpedientesWeb_Click(sender As Object, e As EventArgs) Handles BtnExpedientesWeb.Click
        FrmExpedientesWeb.CargarItems()
        Abrir(FrmExpedientesWeb)
    End Sub

    Private Sub BtnLinks_Click(sender As Object, e As EventArgs) Handles BtnLinks.Click
        FrmLinksdeInteres.CargarItems()
        Abrir(FrmLinksdeInteres)
    End Sub

    Private Sub BtnODMYN_Click(sender As Object, e As EventArgs) Handles BtnODMYN.Click
        Abrir(FrmODMYN)
    End Sub

    Private Sub BtnClub_Click(sender As Object, e As EventArgs) Handles BtnClub.Click
        FrmClubZallefen.Iniciar()
        Abrir(FrmClubZallefen)
    End Sub

    Private Sub BtnImprimirEventos_Click(sender As Object, e As EventArgs) Handles BtnImprimirEventos.Click
        FrmCalendario_Print.ReportViewer1.LocalReport.DataSources.Clear()
        FrmCalendario_Print.ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("Calendarios", xDatosCal.EventoparaBusqueda().Tables(0)))
        Abrir(FrmCalendario_Print)
        FrmCalendario_Print.ReportViewer1.RefreshReport()
    End Sub
End Class
