Imports ZallefenDatos

Public Class FrmLogin
    Dim xDatos As New CLogin

    Private Sub FrmLogin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A remembered user finds the last user and password already typed.
        If xDatos.Recordado = "SI" Then
            TxtUsuario.Text = xDatos.ObtenerUsuario
            TxtPassword.Text = xDatos.ObtenerPassword
            ChkRecordar.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Only a sign-in that CLogin accepts lets the program go on; CLogin shows its own messages.
    ''' </summary>
    Private Sub BtnIngresar_Click(sender As Object, e As EventArgs) Handles BtnIngresar.Click
        If xDatos.Login(TxtUsuario.Text, TxtPassword.Text) Then
            xDatos.ActualizarRecordar(IIf(ChkRecordar.Checked, "SI", "NO"))
            Me.DialogResult = DialogResult.OK
        End If
    End Sub
End Class
