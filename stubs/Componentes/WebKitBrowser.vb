' Stand-in for WebKit.WebKitBrowser (the WebKit.NET browser control of FrmODMYN and FrmClubZallefen).
' It renders no page: it shows the address it is on and keeps the history that GoBack and GoForward move in.
Namespace WebKit
    Public Class WebKitBrowser
        Inherits UserControl
        Private xHistoria As New List(Of String)
        Private xPos As Integer = -1
        Private LblUrl As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}

        Public Sub New()
            Controls.Add(LblUrl)
        End Sub

        Public Property IsWebBrowserContextMenuEnabled As Boolean = True

        Public Property Url As Uri
            Get
                If xPos < 0 Then Return Nothing
                Return New Uri(xHistoria(xPos))
            End Get
            Set(value As Uri)
                If value IsNot Nothing Then Navigate(value.ToString)
            End Set
        End Property

        Public Sub Navigate(ByVal xfUrl As String)
            ' A new page drops the forward part of the history.
            If xPos < xHistoria.Count - 1 Then xHistoria.RemoveRange(xPos + 1, xHistoria.Count - xPos - 1)
            xHistoria.Add(xfUrl)
            Mostrar(xHistoria.Count - 1)
        End Sub

        Public Sub GoBack()
            If xPos > 0 Then Mostrar(xPos - 1)
        End Sub

        Public Sub GoForward()
            If xPos < xHistoria.Count - 1 Then Mostrar(xPos + 1)
        End Sub

        Private Sub Mostrar(ByVal xfPos As Integer)
            xPos = xfPos
            LblUrl.Text = xHistoria(xPos)
            Text = xHistoria(xPos)
        End Sub
    End Class
End Namespace
