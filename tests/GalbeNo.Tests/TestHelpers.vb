<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program on one thread with a message loop, as the program itself runs, and starts it
''' once with the stand-ins: a microphone file and the OpenAI stand-in server.
''' </summary>
Friend NotInheritable Class App

    Private Shared Host As Control
    Friend Shared ReadOnly MicFile As String = IO.Path.GetTempFileName()

    Shared Sub New()
        Environment.SetEnvironmentVariable("SPEECH_MIC_FILE", MicFile)
        Environment.SetEnvironmentVariable("OPENAI_BASE_URL", StartOpenAiServer() & "v1")
        ' The thread may not touch this class's fields while this constructor runs.
        Dim ready As New Threading.ManualResetEvent(False)
        Dim control As Control = Nothing
        Dim t As New Threading.Thread(Sub()
                                          control = New Control
                                          control.CreateControl()
                                          ready.Set()
                                          Application.Run()
                                      End Sub)
        t.SetApartmentState(Threading.ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        If Not ready.WaitOne(30000) Then Throw New TimeoutException("the program's thread did not start")
        Host = control
        Run(Sub() GalbeNo.My.MyProject.Forms.Form1.Show())
    End Sub

    ' The program's main window, its default instance.
    Friend Shared ReadOnly Property Form1 As GalbeNo.Form1
        Get
            Return GalbeNo.My.MyProject.Forms.Form1
        End Get
    End Property

    Friend Shared ReadOnly Property Form2 As GalbeNo.Form2
        Get
            Return GalbeNo.My.MyProject.Forms.Form2
        End Get
    End Property

    Friend Shared Sub Run(action As Action)
        Host.Invoke(action)
    End Sub

    Friend Shared Function [Get](Of T)(f As Func(Of T)) As T
        Return CType(Host.Invoke(f), T)
    End Function

    ' Waits on the program's thread until the condition holds.
    Friend Shared Sub WaitFor(condition As Func(Of Boolean), Optional seconds As Double = 10)
        Dim sw = Stopwatch.StartNew()
        Do Until [Get](condition)
            If sw.Elapsed.TotalSeconds > seconds Then Throw New TimeoutException("condition not met")
            Threading.Thread.Sleep(50)
        Loop
    End Sub

    ' Clicks as the user does: the control's Click event. The control is found on the program's
    ' thread, since the forms' default instances belong to it.
    Friend Shared Sub Click(c As Func(Of Control))
        Raise(c, "OnClick", EventArgs.Empty)
    End Sub

    Friend Shared Sub Raise(c As Func(Of Control), methodName As String, args As EventArgs)
        Run(Sub() GetType(Control).GetMethod(methodName, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c(), {args}))
    End Sub

    ' Clicks without waiting, for a click that opens a modal dialog. The action returned waits
    ' for the click to end and throws what it threw.
    Friend Shared Function ClickLater(c As Func(Of Control)) As Action
        Dim clicking = Host.BeginInvoke(New Action(Sub() Click(c)))
        Return Sub() Host.EndInvoke(clicking)
    End Function

    ' Speaks into the microphone: one utterance a line.
    Friend Shared Sub Say(utterance As String)
        IO.File.AppendAllText(MicFile, utterance & vbLf)
    End Sub

    Friend Shared Function FreePort() As Integer
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        Dim port = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
        Return port
    End Function

    ' The stand-in server runs inside the test process, so it ends with it.
    Private Shared Function StartOpenAiServer() As String
        Dim port = FreePort()
        Dim main = Reflection.Assembly.LoadFrom(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "OpenAiServer.exe")).EntryPoint
        Dim t As New Threading.Thread(Sub() main.Invoke(Nothing, {New String() {port.ToString()}})) With {.IsBackground = True}
        t.Start()
        Dim sw = Stopwatch.StartNew()
        Do
            Try
                Using c As New Net.Sockets.TcpClient("127.0.0.1", port)
                End Using
                Exit Do
            Catch ex As Net.Sockets.SocketException When sw.Elapsed.TotalSeconds < 10
                Threading.Thread.Sleep(50)
            End Try
        Loop
        Return "http://127.0.0.1:" & port & "/"
    End Function

End Class

''' <summary>
''' A web server on 127.0.0.1 that answers every request with one text and keeps the paths asked.
''' </summary>
Friend NotInheritable Class LocalServer
    Implements IDisposable

    Private ReadOnly Listener As New Net.HttpListener
    Friend ReadOnly Paths As New Concurrent.BlockingCollection(Of String)
    Friend ReadOnly Prefix As String

    Friend Sub New(Optional body As String = "OK")
        Prefix = "http://127.0.0.1:" & App.FreePort() & "/"
        Listener.Prefixes.Add(Prefix)
        Listener.Start()
        Dim t As New Threading.Thread(Sub()
                                          Try
                                              Do
                                                  Dim ctx = Listener.GetContext()
                                                  Paths.Add(ctx.Request.Url.AbsolutePath)
                                                  Dim bytes = Text.Encoding.UTF8.GetBytes(body)
                                                  ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
                                                  ctx.Response.Close()
                                              Loop
                                          Catch
                                          End Try
                                      End Sub)
        t.IsBackground = True
        t.Start()
    End Sub

    ' The next path asked within the time, or Nothing.
    Friend Function NextPath(Optional seconds As Double = 5) As String
        Dim path As String = Nothing
        Paths.TryTake(path, TimeSpan.FromSeconds(seconds))
        Return path
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Listener.Close()
    End Sub

End Class
