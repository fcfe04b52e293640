Imports System.Threading
Imports System.Reflection

''' <summary>
''' Runs the program's windows on one thread with its own message loop, as the program does, and
''' answers the message boxes they raise: with the buttons queued by Contestar, else the first one.
''' Every text shown in a message box is kept in Mensajes.
''' </summary>
Public Module Ui
    Private xAncla As Control
    Public Mensajes As New List(Of String)
    Private xRespuestas As New Queue(Of String)
    Private xPendientes As Integer

    Private Sub Iniciar()
        If xAncla IsNot Nothing Then Return
        Dim xListo As New ManualResetEvent(False)
        Dim xError As Exception = Nothing
        Dim xHilo As New Thread(Sub()
                                    Try
                                        Dim xControl As New Control
                                        xControl.CreateControl()
                                        Dim xH As IntPtr = xControl.Handle
                                        xAncla = xControl
                                    Catch ex As Exception
                                        xError = ex
                                    End Try
                                    xListo.Set()
                                    If xError Is Nothing Then Application.Run()
                                End Sub)
        xHilo.SetApartmentState(ApartmentState.STA)
        xHilo.IsBackground = True
        xHilo.Start()
        xListo.WaitOne()
        ' Mono's X11 driver at times cannot open the display (tests/run then runs the tests again).
        If xError IsNot Nothing Then Throw New Exception("Ui: " & xError.ToString, xError)
        ' Mono frees fonts while it ends the process: the window thread must not paint then.
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub()
                                                            xAncla.BeginInvoke(New MethodInvoker(AddressOf Application.ExitThread))
                                                            xHilo.Join(5000)
                                                        End Sub
    End Sub

    ''' <summary>The buttons ("Yes", "No", "OK"...) to press in the next message boxes.</summary>
    Public Sub Contestar(ByVal ParamArray xfBotones() As String)
        For Each xB As String In xfBotones
            xRespuestas.Enqueue(xB)
        Next
    End Sub

    ''' <summary>
    ''' Starts xfAccion on the window thread without waiting for it (for ShowDialog and the like).
    ''' </summary>
    Public Sub Lanzar(ByVal xfAccion As Action)
        Iniciar()
        Interlocked.Increment(xPendientes)
        xAncla.BeginInvoke(New MethodInvoker(Sub()
                                                 Try
                                                     xfAccion()
                                                 Finally
                                                     Interlocked.Decrement(xPendientes)
                                                 End Try
                                             End Sub))
    End Sub

    ''' <summary>Runs xfAccion on the window thread and waits for it, answering message boxes.</summary>
    Public Sub Hacer(ByVal xfAccion As Action)
        Iniciar()
        Dim xError As Exception = Nothing
        Dim xHecho As Boolean = False
        xAncla.BeginInvoke(New MethodInvoker(Sub()
                                                 Try
                                                     xfAccion()
                                                 Catch ex As Exception
                                                     xError = ex
                                                 End Try
                                                 xHecho = True
                                             End Sub))
        Esperar(Function() xHecho)
        If xError IsNot Nothing Then Throw New Exception(xError.ToString, xError)
    End Sub

    Public Function Hacer(Of T)(ByVal xfFuncion As Func(Of T)) As T
        Dim xRes As T
        Hacer(Sub() xRes = xfFuncion())
        Return xRes
    End Function

    ''' <summary>Waits, answering message boxes, until xfCondicion (run on the window thread) holds.</summary>
    Public Sub Esperar(ByVal xfCondicion As Func(Of Boolean), Optional ByVal xfSegundos As Integer = 30)
        Dim xLimite As Date = Now.AddSeconds(xfSegundos)
        Do Until CBool(xAncla.Invoke(New Func(Of Boolean)(Function() Responder() OrElse xfCondicion())))
            If Now > xLimite Then Throw New TimeoutException("Esperar: " & String.Join(" | ", Mensajes))
            Thread.Sleep(30)
        Loop
        xAncla.Invoke(New Func(Of Boolean)(AddressOf Responder))
    End Sub

    ''' <summary>Waits until every action started with Lanzar has returned.</summary>
    Public Sub Terminar()
        Esperar(Function() xPendientes = 0)
    End Sub

    ''' <summary>Waits for an open window of type T and returns it.</summary>
    Public Function Ventana(Of T As Form)() As T
        Dim xForm As T = Nothing
        Esperar(Function()
                    xForm = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(f) f.Visible)
                    Return xForm IsNot Nothing
                End Function)
        Return xForm
    End Function

    ''' <summary>
    ''' Waits for Mono's open-file window, chooses file type xfTipo (1 and up; 0 keeps it), types
    ''' xfArchivo's full path and presses Open.
    ''' </summary>
    Public Sub ElegirArchivo(ByVal xfArchivo As String, Optional ByVal xfTipo As Integer = 0)
        Dim xDialogo As Form = Nothing
        Esperar(Function()
                    xDialogo = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso f.GetType.Name = "DialogForm")
                    Return xDialogo IsNot Nothing
                End Function)
        Hacer(Sub()
                  Dim xListas = Todos(xDialogo).OfType(Of ComboBox).ToList
                  If xfTipo > 0 Then xListas.First(Function(c) c.Items.Cast(Of Object).Any(Function(i) i.ToString.Contains("(*.txt)"))).SelectedIndex = xfTipo - 1
                  xListas.First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = IO.Path.GetFullPath(xfArchivo)
                  Todos(xDialogo).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Open").PerformClick()
              End Sub)
    End Sub

    Private Function Todos(ByVal xfControl As Control) As IEnumerable(Of Control)
        Return xfControl.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(Todos(c)))
    End Function

    ''' <summary>The control of a form, or the one a DotNetBar or DevExpress item shows, found by name.</summary>
    Public Function Hallar(Of T As Control)(ByVal xfForm As Control, ByVal xfNombre As String) As T
        Return DirectCast(xfForm.Controls.Find(xfNombre, True)(0), T)
    End Function

    ''' <summary>Presses a button of the open message box, if there is one; always False.</summary>
    Private Function Responder() As Boolean
        For Each xForm As Form In Application.OpenForms.Cast(Of Form).ToList
            If xForm.GetType.Name <> "MessageBoxForm" OrElse Not xForm.Visible OrElse xForm.Tag IsNot Nothing Then Continue For
            xForm.Tag = "respondido"
            Mensajes.Add(CStr(xForm.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(xForm)))
            Dim xBotones As List(Of Button) = xForm.Controls.OfType(Of Button).ToList
            Dim xTexto As String = If(xRespuestas.Count > 0, xRespuestas.Dequeue, xBotones(0).Text)
            xBotones.First(Function(b) b.Text = xTexto).PerformClick()
        Next
        Return False
    End Function

End Module
