''' <summary>
''' Sets the main form's xAceptarLicencia flag to true or false, depending on which button the user
''' clicks, and then closes this dialog.
''' </summary>
Public Class FrmAdvertencia

    Private Sub BtnAceptar_Click(sender As System.Object, e As System.EventArgs) Handles BtnAceptar.Click
        ' My.Forms sets the flag on the default instance of FrmPrincipal, not on any other
        ' instance.
        My.Forms.FrmPrincipal.xAceptarLicencia = True
        Me.Close()
    End Sub

    Private Sub BtnRechazar_Click(sender As System.Object, e As System.EventArgs) Handles BtnRechazar.Click
        My.Forms.FrmPrincipal.xAceptarLicencia = False
        Me.Close()
    End Sub
End Class
