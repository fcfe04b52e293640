' Stand-in for the sign-in web service (http://www.webservice.example/wservices/servicio_web_v.php,
' the SOAP operations of ZallefenDatos' net/zallefen/www1/Reference.vb) and for the vendor's download
' site (http://www.vendor.example: /mobile/novedades/folleto.jpg, /updates/fojaswin.zip and
' /updates/info.zip, the packages also at https://www.vendor.example, where DalroTor takes them). One
' HTTP server on 127.0.0.1 port 80, and HTTPS on port 443 with the certificate that the script
' "certificado" beside it makes; the hosts reach it through a line
' "127.0.0.1 www.vendor.example www.webservice.example" in /etc/hosts. Users come from usuarios.txt
' (usuario;password;id;nombre), versions from versiones.txt (modulo;version), and the packages'
' databases from bases/modcct.sql and bases/info.sql, all beside the program.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml
Imports System.Data.SQLite
Imports Ionic.Zip

Module Programa
    Private xCarpeta As String = AppDomain.CurrentDomain.BaseDirectory
    Private xSitio As String = Path.Combine(xCarpeta, "sitio")

    Sub Main()
        GenerarSitio()
        Dim xServidor As New HttpListener
        For Each xHost In {"www.webservice.example", "www.vendor.example", "127.0.0.1", "localhost"}
            xServidor.Prefixes.Add("http://" & xHost & ":80/")
        Next
        xServidor.Prefixes.Add("https://www.vendor.example:443/")
        xServidor.Start()
        Console.WriteLine("Servidor escuchando en 127.0.0.1:80")
        Do
            Dim xContexto As HttpListenerContext = xServidor.GetContext()
            Try
                Responder(xContexto)
            Catch ex As Exception
                Console.WriteLine("Error: " & ex.Message)
            Finally
                xContexto.Response.Close()
            End Try
        Loop
    End Sub

    ' Builds the placeholder brochure and both update packages under sitio/.
    Private Sub GenerarSitio()
        Dim xTrabajo As String = Path.Combine(xCarpeta, "trabajo")
        Directory.CreateDirectory(Path.Combine(xSitio, "mobile/novedades"))
        Directory.CreateDirectory(Path.Combine(xSitio, "updates"))
        Directory.CreateDirectory(xTrabajo)
        Using xImagen As New Drawing.Bitmap(300, 200), xGrafico = Drawing.Graphics.FromImage(xImagen)
            xGrafico.Clear(Drawing.Color.White)
            xImagen.Save(Path.Combine(xSitio, "mobile/novedades/folleto.jpg"), Drawing.Imaging.ImageFormat.Jpeg)
        End Using
        Empaquetar(CrearBase(xTrabajo, "modcct"), "bases", "fojaswin.zip")
        Empaquetar(CrearBase(xTrabajo, "info"), "", "info.zip")
    End Sub

    ' Makes xfNombre.db from bases/xfNombre.sql and fills every empty pdf with a small one-page PDF.
    Private Function CrearBase(ByVal xfTrabajo As String, ByVal xfNombre As String) As String
        Dim xBase As String = Path.Combine(xfTrabajo, xfNombre & ".db")
        File.Delete(xBase)
        Using bdConex As New SQLiteConnection("Data Source=" & xBase & ";Version=3;")
            bdConex.Open()
            Using xComando As New SQLiteCommand(File.ReadAllText(Path.Combine(xCarpeta, "bases/" & xfNombre & ".sql")), bdConex)
                xComando.ExecuteNonQuery()
            End Using
            If xfNombre = "info" Then
                Dim xDatos As New DataTable
                Using adLeyes As New SQLiteDataAdapter("SELECT rowid, tipo, nro FROM legislacion WHERE pdf IS NULL", bdConex)
                    adLeyes.Fill(xDatos)
                End Using
                For Each xFila As DataRow In xDatos.Rows
                    Using xComando As New SQLiteCommand("UPDATE legislacion SET pdf = @pdf WHERE rowid = @fila", bdConex)
                        xComando.Parameters.AddWithValue("@pdf", Pdf(xFila("tipo") & " " & xFila("nro")))
                        xComando.Parameters.AddWithValue("@fila", xFila("rowid"))
                        xComando.ExecuteNonQuery()
                    End Using
                Next
            End If
        End Using
        SQLiteConnection.ClearAllPools()
        Return xBase
    End Function

    ' The same password string that DalroTor's Extraer uses.
    Private Sub Empaquetar(ByVal xfArchivo As String, ByVal xfRutaEnZip As String, ByVal xfZip As String)
        Using xComprimido As New ZipFile
            xComprimido.Password = "ZIP_PASSWORD_PLACEHOLDER"
            xComprimido.AddFile(xfArchivo, xfRutaEnZip)
            xComprimido.Save(Path.Combine(xSitio, "updates/" & xfZip))
        End Using
    End Sub

    Private Function Pdf(ByVal xfTitulo As String) As Byte()
        Dim xTexto As String = "BT /F1 18 Tf 72 720 Td (" & xfTitulo.Replace("(", "").Replace(")", "") & ") Tj ET"
        Dim xObjetos() As String = {"<< /Type /Catalog /Pages 2 0 R >>", "<< /Type /Pages /Kids [3 0 R] /Count 1 >>",
            "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 612 792] /Contents 4 0 R /Resources << /Font << /F1 5 0 R >> >> >>",
            "<< /Length " & xTexto.Length & " >>" & vbLf & "stream" & vbLf & xTexto & vbLf & "endstream",
            "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica >>"}
        Dim xPdf As New StringBuilder("%PDF-1.4" & vbLf)
        Dim xTabla As New StringBuilder("xref" & vbLf & "0 " & (xObjetos.Length + 1) & vbLf & "0000000000 65535 f " & vbLf)
        For xNro As Integer = 0 To xObjetos.Length - 1
            xTabla.Append(xPdf.Length.ToString("D10") & " 00000 n " & vbLf)
            xPdf.Append((xNro + 1) & " 0 obj" & vbLf & xObjetos(xNro) & vbLf & "endobj" & vbLf)
        Next
        Dim xInicio As Integer = xPdf.Length
        xPdf.Append(xTabla).Append("trailer" & vbLf & "<< /Size " & (xObjetos.Length + 1) & " /Root 1 0 R >>" & vbLf)
        xPdf.Append("startxref" & vbLf & xInicio & vbLf & "%%EOF" & vbLf)
        Return Encoding.ASCII.GetBytes(xPdf.ToString)
    End Function

    Private Sub Responder(ByVal xfContexto As HttpListenerContext)
        Dim xPedido As HttpListenerRequest = xfContexto.Request
        Dim xRespuesta As HttpListenerResponse = xfContexto.Response
        Dim xRuta As String = xPedido.Url.AbsolutePath
        Dim xDetalle As String = ""
        Dim xDatos() As Byte
        If xPedido.HttpMethod = "POST" AndAlso xRuta.StartsWith("/wservices/") Then
            Dim xSoap As New XmlDocument
            Using xLector As New StreamReader(xPedido.InputStream, Encoding.UTF8)
                xSoap.LoadXml(xLector.ReadToEnd())
            End Using
            Dim xCuerpo As XmlElement = xSoap.GetElementsByTagName("Body", "http://schemas.xmlsoap.org/soap/envelope/")(0)
            Dim xOperacion As XmlElement = xCuerpo.SelectSingleNode("*")
            Dim xParam As New Dictionary(Of String, String)
            For Each xArg As XmlElement In xOperacion.SelectNodes("*")
                xParam(xArg.LocalName) = xArg.InnerText
            Next
            Dim xValor As String = Operacion(xOperacion.LocalName, xParam)
            xDetalle = " " & xOperacion.LocalName & "(" & If(xParam.ContainsKey("usuario"), xParam("usuario"), "") &
                If(xParam.ContainsKey("modulo"), xParam("modulo"), "") & ") -> " & xValor
            xDatos = Encoding.UTF8.GetBytes("<?xml version=""1.0"" encoding=""UTF-8""?>" &
                "<SOAP-ENV:Envelope xmlns:SOAP-ENV=""http://schemas.xmlsoap.org/soap/envelope/"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"" " &
                "xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" SOAP-ENV:encodingStyle=""http://schemas.xmlsoap.org/soap/encoding/""><SOAP-ENV:Body>" &
                "<ns1:" & xOperacion.LocalName & "Response xmlns:ns1=""http://www.webservice.example/wservices""><return xsi:type=""xsd:string"">" &
                System.Security.SecurityElement.Escape(xValor) & "</return></ns1:" & xOperacion.LocalName & "Response></SOAP-ENV:Body></SOAP-ENV:Envelope>")
            xRespuesta.ContentType = "text/xml; charset=utf-8"
        Else
            Dim xArchivo As String = Path.Combine(xSitio, xRuta.TrimStart("/"c))
            If xRuta.Contains("..") OrElse Not File.Exists(xArchivo) Then
                xRespuesta.StatusCode = 404
                xDatos = Encoding.ASCII.GetBytes("Not found")
            Else
                xDatos = File.ReadAllBytes(xArchivo)
                xRespuesta.ContentType = If(xRuta.EndsWith(".jpg"), "image/jpeg", "application/zip")
            End If
        End If
        Console.WriteLine(Now.ToString("HH:mm:ss") & " " & xPedido.HttpMethod & " " & xPedido.Url.Host & xRuta & " " & xRespuesta.StatusCode & xDetalle)
        xRespuesta.ContentLength64 = xDatos.Length
        xRespuesta.OutputStream.Write(xDatos, 0, xDatos.Length)
    End Sub

    ' Answers one SOAP operation from the users and versions files.
    Private Function Operacion(ByVal xfNombre As String, ByVal xfParam As Dictionary(Of String, String)) As String
        Select Case xfNombre
            Case "login_zallefen", "login_zallefen_id"
                Dim xUsuario() As String = Buscar("usuarios.txt", xfParam("usuario"))
                If xUsuario IsNot Nothing AndAlso xUsuario(1) = xfParam("password") Then Return "SI-" & xUsuario(2)
                Return "NO"
            Case "nombre_usuario"
                Dim xUsuario() As String = Buscar("usuarios.txt", xfParam("usuario"))
                Return If(xUsuario Is Nothing, "", xUsuario(3))
            Case "version_actual"
                Dim xVersion() As String = Buscar("versiones.txt", xfParam("modulo"))
                Return If(xVersion Is Nothing, "0", xVersion(1))
        End Select
        Return ""
    End Function

    ' The line of xfArchivo whose first field is xfClave, split at ';', or Nothing.
    Private Function Buscar(ByVal xfArchivo As String, ByVal xfClave As String) As String()
        For Each xLinea In File.ReadAllLines(Path.Combine(xCarpeta, xfArchivo))
            Dim xCampos() As String = xLinea.Split(";"c)
            If xCampos(0) = xfClave Then Return xCampos
        Next
        Return Nothing
    End Function
End Module
