''' <summary>
''' Form whose load does nothing but refresh its report viewer's report.
''' </summary>
Public Class FrmCalendario_Print


    Private Sub FrmCalendario_Print_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Me.ReportViewer1.RefreshReport()


    End Sub
End Class
