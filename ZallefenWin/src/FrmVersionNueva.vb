Imports System.Net.NetworkInformation
Imports System.Net
Imports System.IO


Public Class FrmVersionNueva
    Dim xLink, xUrlImg As String

    ''' <summary>
    ''' Proceso para cerrar el popup y esta ventana
    ''' </summary>
    Private Sub BtnBackUp_Click(sender As Object, e As EventArgs) Handles BtnBackUp.Click
        FrmPopUp.Close()
        Me.Close()
    End Sub

    '''Proceso para cargar la imagen descargada del Web
    Private Sub FrmVersionNueva_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Must match the path ImportarDatos downloads to; this only points at the file, so
        ' ImportarDatos has to run first.
        PictureBox1.ImageLocation = Application.StartupPath & "/temp/folleto.jpg"
        PictureBox1.Refresh()
    End Sub

    '''si el Usuario quiere visitar la pagina del popup hace el click
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        ' xLink is assigned only in ImportarDatos.
        Navegador.Abrir(xLink)
        FrmPopUp.Close()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Proceso que descarga la imagen del folleto desde el sitio web
    ''' </summary>
    Public Function ImportarDatos() As Boolean
        Try
            xLink = "http://www.vendor.example"
            ' WebClient.DownloadFile does not create missing folders, so the temp folder must
            ' exist first.
            If Not Directory.Exists(Application.StartupPath & "/temp") Then MkDir(Application.StartupPath & "/temp/")
            Dim myPing As New Ping
            Dim mySend As PingReply = myPing.Send("www.vendor.example", 30)

            If mySend.Status = IPStatus.Success Then

            Else

            End If
            Using myWebClient As New WebClient()
                myWebClient.DownloadFile(New Uri("http://www.vendor.example/mobile/novedades/folleto.jpg"), Application.StartupPath & "/temp/folleto.jpg")
            End Using
            Return True

        Catch ex As System.Exception
            Application.DoEvents()
            Return False
        End Try
    End Function
End Class
