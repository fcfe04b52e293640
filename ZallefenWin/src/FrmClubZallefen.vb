Imports DevComponents.DotNetBar
''' <summary>
''' The buttons appear only once RibbonBarMergeContainer1 merges into the host ribbon tab
''' "TabClubZallefen"; on this form it stays hidden.
''' </summary>
Public Class FrmClubZallefen 

    Sub Iniciar()
        Try
            WebKitBrowser1.Navigate("http://www.portal-club.example/beneficios/")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BtnPrevious_Click(sender As Object, e As EventArgs) Handles BtnPrevious.Click
        Try
            WebKitBrowser1.GoBack()
        Catch ex As Exception

        End Try
       
    End Sub

    Private Sub BtnNext_Click(sender As Object, e As EventArgs) Handles BtnNext.Click
        Try
            WebKitBrowser1.GoForward()
        Catch ex As Exception

        End Try
        
    End Sub

    Private Sub BtnHome_Click(sender As Object, e As EventArgs) Handles BtnHome.Click
        ' Home reloads the fixed start page through Iniciar.
        Iniciar()
    End Sub
End Class
