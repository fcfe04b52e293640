Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace net.zallefen.www1
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="wsfojasBinding", [Namespace]:="http://www.webservice.example/wservices")>  _
    Partial Public Class wsfojas
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each OperationCompleted field caches the SendOrPostCallback handed to InvokeAsync for
        ''' one operation; it is created on the first asynchronous call and reused by every later
        ''' call.
        ''' </summary>
        Private login_zallefenOperationCompleted As System.Threading.SendOrPostCallback
        
        Private version_actualOperationCompleted As System.Threading.SendOrPostCallback
        
        Private nombre_usuarioOperationCompleted As System.Threading.SendOrPostCallback
        
        Private login_zallefen_idOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once a caller has set UseDefaultCredentials through the shadowed property, or when
        ''' the constructor found a non-local URL; while it is False, the Url setter may clear
        ''' default credentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            Me.Url = Global.ZallefenDatos.My.MySettings.Default.ZallefenDatos_net_zallefen_www1_wsfojas
            ' Parsing happens in IsLocalFileSystemWebService, so a malformed configured URL raises
            ' the Uri parsing exception here, during construction.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This goes through the shadowed UseDefaultCredentials setter, which also sets
                ' useDefaultCredentialsSetExplicitly to True, so the flag must be reset on the
                ' next line and not before.
                Me.UseDefaultCredentials = true
                ' Marks the credentials as chosen automatically for a localhost service, which
                ' lets the Url setter turn them off again if the client is later pointed at
                ' another host.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local starting URL the flag is set directly, so no later Url change
                ' will touch UseDefaultCredentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that default credentials switched on automatically for a
        ''' localhost service are switched off when the client moves to another host.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' The old URL is read from MyBase.Url, so this test must run before the assignment
                ' below; for example, with a client built for localhost on port 8080 and no
                ' explicit credential choice, setting a remote URL clears default credentials,
                ' while moving to localhost on port 9000 leaves them on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes MyBase directly so that useDefaultCredentialsSetExplicitly stays
                    ' False and the automatic state is kept.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property only to record that the caller made an explicit choice, which
        ''' stops the Url setter from overriding it.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event login_zallefenCompleted As login_zallefenCompletedEventHandler
        
        '''<remarks/>
        Public Event version_actualCompleted As version_actualCompletedEventHandler
        
        '''<remarks/>
        Public Event nombre_usuarioCompleted As nombre_usuarioCompletedEventHandler
        
        '''<remarks/>
        Public Event login_zallefen_idCompleted As login_zallefen_idCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://www.webservice.example/wservices/servicio_web_v.php/login_zallefen", RequestNamespace:="http://www.webservice.example/wservices", ResponseNamespace:="http://www.webservice.example/wservices")>  _
        Public Function login_zallefen(ByVal usuario As String, ByVal password As String) As <System.Xml.Serialization.SoapElementAttribute("return")> String
            ' Invoke sends the SOAP request by the operation name, serialising the arguments in
            ' this order, and blocks until the reply; a SOAP fault or transport error surfaces as
            ' an exception here.
            Dim results() As Object = Me.Invoke("login_zallefen", New Object() {usuario, password})
            ' The single return part of the response is element 0 of the results array.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub login_zallefenAsync(ByVal usuario As String, ByVal password As String)
            ' Passes Nothing as the user state; the two-argument overload shares the same
            ' completion path as the three-argument one.
            Me.login_zallefenAsync(usuario, password, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub login_zallefenAsync(ByVal usuario As String, ByVal password As String, ByVal userState As Object)
            ' The callback is built once and cached, so repeated asynchronous calls on this
            ' instance reuse the same delegate.
            If (Me.login_zallefenOperationCompleted Is Nothing) Then
                Me.login_zallefenOperationCompleted = AddressOf Me.Onlogin_zallefenOperationCompleted
            End If
            ' Returns at once; when the request finishes, the base class calls the cached callback
            ' with an InvokeCompletedEventArgs holding results, error, cancellation and userState.
            Me.InvokeAsync("login_zallefen", New Object() {usuario, password}, Me.login_zallefenOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the base class's completion object into the operation-specific event arguments
        ''' and raises the event.
        ''' </summary>
        Private Sub Onlogin_zallefenOperationCompleted(ByVal arg As Object)
            ' login_zallefenCompletedEvent is the backing field Visual Basic creates for the
            ' event; when no handler is attached the result is silently dropped.
            If (Not (Me.login_zallefenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The error and cancellation state are passed on unchanged, so handlers must read
                ' Error or Cancelled before Result, or Result will throw.
                RaiseEvent login_zallefenCompleted(Me, New login_zallefenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://www.webservice.example/wservices/servicio_web_v.php/version_actual", RequestNamespace:="http://www.webservice.example/wservices", ResponseNamespace:="http://www.webservice.example/wservices")>  _
        Public Function version_actual(ByVal sistema As String, ByVal modulo As String) As <System.Xml.Serialization.SoapElementAttribute("return")> String
            ' Same pattern as login_zallefen: a blocking SOAP call whose string return value is
            ' element 0 of the results array.
            Dim results() As Object = Me.Invoke("version_actual", New Object() {sistema, modulo})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub version_actualAsync(ByVal sistema As String, ByVal modulo As String)
            ' Convenience overload with no user state.
            Me.version_actualAsync(sistema, modulo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub version_actualAsync(ByVal sistema As String, ByVal modulo As String, ByVal userState As Object)
            ' Lazily caches the completion callback for version_actual.
            If (Me.version_actualOperationCompleted Is Nothing) Then
                Me.version_actualOperationCompleted = AddressOf Me.Onversion_actualOperationCompleted
            End If
            ' Asynchronous form of version_actual; completion is reported through
            ' Onversion_actualOperationCompleted.
            Me.InvokeAsync("version_actual", New Object() {sistema, modulo}, Me.version_actualOperationCompleted, userState)
        End Sub
        
        Private Sub Onversion_actualOperationCompleted(ByVal arg As Object)
            ' Skips raising the event when nothing is subscribed to version_actualCompleted.
            If (Not (Me.version_actualCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent version_actualCompleted(Me, New version_actualCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://www.webservice.example/wservices/servicio_web_v.php/nombre_usuario", RequestNamespace:="http://www.webservice.example/wservices", ResponseNamespace:="http://www.webservice.example/wservices")>  _
        Public Function nombre_usuario(ByVal usuario As String) As <System.Xml.Serialization.SoapElementAttribute("return")> String
            ' Single-argument SOAP call; the string result is element 0 of the results array.
            Dim results() As Object = Me.Invoke("nombre_usuario", New Object() {usuario})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub nombre_usuarioAsync(ByVal usuario As String)
            ' Convenience overload with no user state.
            Me.nombre_usuarioAsync(usuario, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub nombre_usuarioAsync(ByVal usuario As String, ByVal userState As Object)
            ' Lazily caches the completion callback for nombre_usuario.
            If (Me.nombre_usuarioOperationCompleted Is Nothing) Then
                Me.nombre_usuarioOperationCompleted = AddressOf Me.Onnombre_usuarioOperationCompleted
            End If
            ' Asynchronous form of nombre_usuario; completion is reported through
            ' Onnombre_usuarioOperationCompleted.
            Me.InvokeAsync("nombre_usuario", New Object() {usuario}, Me.nombre_usuarioOperationCompleted, userState)
        End Sub
        
        Private Sub Onnombre_usuarioOperationCompleted(ByVal arg As Object)
            ' Skips raising the event when nothing is subscribed to nombre_usuarioCompleted.
            If (Not (Me.nombre_usuarioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent nombre_usuarioCompleted(Me, New nombre_usuarioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("http://www.webservice.example/wservices/servicio_web_v.php/login_zallefen_id", RequestNamespace:="http://www.webservice.example/wservices", ResponseNamespace:="http://www.webservice.example/wservices")>  _
        Public Function login_zallefen_id(ByVal usuario As String, ByVal password As String, ByVal tipo As String, ByVal version As String) As <System.Xml.Serialization.SoapElementAttribute("return")> String
            ' Four arguments are sent in the order usuario, password, tipo, version; the string
            ' result is element 0 of the results array.
            Dim results() As Object = Me.Invoke("login_zallefen_id", New Object() {usuario, password, tipo, version})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub login_zallefen_idAsync(ByVal usuario As String, ByVal password As String, ByVal tipo As String, ByVal version As String)
            ' Convenience overload with no user state.
            Me.login_zallefen_idAsync(usuario, password, tipo, version, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub login_zallefen_idAsync(ByVal usuario As String, ByVal password As String, ByVal tipo As String, ByVal version As String, ByVal userState As Object)
            ' Lazily caches the completion callback for login_zallefen_id.
            If (Me.login_zallefen_idOperationCompleted Is Nothing) Then
                Me.login_zallefen_idOperationCompleted = AddressOf Me.Onlogin_zallefen_idOperationCompleted
            End If
            ' Asynchronous form of login_zallefen_id; completion is reported through
            ' Onlogin_zallefen_idOperationCompleted.
            Me.InvokeAsync("login_zallefen_id", New Object() {usuario, password, tipo, version}, Me.login_zallefen_idOperationCompleted, userState)
        End Sub
        
        Private Sub Onlogin_zallefen_idOperationCompleted(ByVal arg As Object)
            ' Skips raising the event when nothing is subscribed to login_zallefen_idCompleted.
            If (Not (Me.login_zallefen_idCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent login_zallefen_idCompleted(Me, New login_zallefen_idCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending asynchronous call started with this userState, so callers that
            ' need to cancel should pass a distinct userState to each Async call; the completed
            ' event then reports Cancelled.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Treats a URL as local only when its host is localhost (in any letter case) and its port
        ''' is 1024 or higher; for example, localhost on port 8080 gives True, while localhost on
        ''' the default HTTP port 80 gives False.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A null URL, or the String.Empty instance, is reported as not local before any Uri
            ' parsing is attempted.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' System.Uri requires an absolute URI, so a relative or malformed string throws here
            ' and does not return False.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class login_zallefenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw results array from the asynchronous call; only element 0 is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly, such as the completion handler in wsfojas, builds
        ''' these arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws if the call failed or was cancelled, so the cast below runs only for a
                ' successful reply.
                Me.RaiseExceptionIfNecessary
                ' Element 0 holds the operation's return value as a string.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class version_actualCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw results array from the asynchronous version_actual call.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws on error or cancellation before the result is read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class nombre_usuarioCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw results array from the asynchronous nombre_usuario call.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws on error or cancellation before the result is read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class login_zallefen_idCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw results array from the asynchronous login_zallefen_id call.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws on error or cancellation before the result is read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub login_zallefenCompletedEventHandler(ByVal sender As Object, ByVal e As login_zallefenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub version_actualCompletedEventHandler(ByVal sender As Object, ByVal e As version_actualCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub nombre_usuarioCompletedEventHandler(ByVal sender As Object, ByVal e As nombre_usuarioCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub login_zallefen_idCompletedEventHandler(ByVal sender As Object, ByVal e As login_zallefen_idCompletedEventArgs)
    
End Namespace
