' Shows a reminder for one calendar event and lets the user either finish it or postpone it.
' xIDEvento must be set before CargarDatos is called, because CargarDatos loads the event into
' xfEvento and fills the caption and labels. Both button handlers then reuse that same xfEvento
' and xIDEvento.
Imports ZallefenDatos

Public Class FrmCalendario_Alerta
    ' DB SISTEMA
    Dim xDatos As New CCalendario

    Public xIDEvento As String
    Dim xfEvento As New CCalendario.xEvento

    Private Sub FrmCalendario_Alerta_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

    Private Sub FrmCalendario_Alerta_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Preselects the first snooze choice, which ButtonX2 turns into 15 minutes.
        ComboBox1.SelectedIndex = 0

    End Sub

    Public Sub CargarDatos()

        xfEvento = xDatos.DatosdeEvento(xIDEvento)

        Me.TitleText = xfEvento.fecha_desde & " " & xfEvento.hora_desde & " | " & xfEvento.titulo
        Label1.Text = xfEvento.fecha_desde & " " & xfEvento.hora_desde & " | " & xfEvento.titulo
        Label2.Text = xfEvento.descripcion

    End Sub

    Private Sub ButtonX1_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX1.Click
        Call xDatos.FinalizarEvento(xIDEvento)
        Me.Close()
    End Sub

    Private Sub ButtonX2_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX2.Click

        Dim xMin As Double
        ' Indexes 0, 1 and 2 give 15, 30 and 45 minutes; any other index leaves xMin at 0.
        If ComboBox1.SelectedIndex = 0 Then
            xMin = 15
        Else
            If ComboBox1.SelectedIndex = 1 Then
                xMin = 30
            Else
                If ComboBox1.SelectedIndex = 2 Then
                    xMin = 45
                End If
            End If
        End If

        Dim xAhora As Date = Now
        Dim xFechaDesde As Date = CDate(xfEvento.fecha_desde)
        ' The new end time counts from now, not from the event; for example, index 1 at 14:10
        ' gives 14:40.
        Dim xFechaHasta As Date = xAhora.AddMinutes(xMin)

        ' The start date keeps its original day but is rewritten as year-month-day with
        ' zero-padded month and day.
        With xfEvento
            .fecha_desde = xFechaDesde.Year & "-" & xFechaDesde.Month.ToString.Trim.PadLeft(2, "0") & "-" & xFechaDesde.Day.ToString.Trim.PadLeft(2, "0")
            .fecha_hasta = xFechaHasta.Year & "-" & xFechaHasta.Month.ToString.Trim.PadLeft(2, "0") & "-" & xFechaHasta.Day.ToString.Trim.PadLeft(2, "0")
            .hora_hasta = xFechaHasta.Hour & ":" & xFechaHasta.Minute
        End With

        xDatos.ActualizarEvento(True, xfEvento, "NC")

        Me.Close()

    End Sub


End Class
