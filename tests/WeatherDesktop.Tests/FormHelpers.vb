Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Shows the form as the program does, with the weather stand-in started once in this process on a
''' free port and the proxy pointed at it, and closes any message box that a step shows.
''' </summary>
Friend Module FormHelpers

    Private ReadOnly service As New Lazy(Of Integer)(AddressOf StartWeatherService)

    Private Function StartWeatherService() As Integer
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Dim serviceThread As New Thread(Sub() WeatherService.Program.Main({port.ToString()})) With {.IsBackground = True}
        serviceThread.Start()
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", port)
        Assert.True(PumpUntil(AddressOf Answers), "the weather stand-in did not start")
        Return port
    End Function

    Private Function Answers() As Boolean
        Try
            WebRequest.Create("http://l.yimg.com/a/i/us/nws/weather/gr/32d.png").GetResponse().Close()
            Return True
        Catch ex As WebException
            Return False
        End Try
    End Function

    ''' <summary>Runs the message loop until the condition holds or the time is up.</summary>
    Function PumpUntil(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 15) As Boolean
        Dim deadline = Date.Now.AddSeconds(seconds)
        Do Until condition() OrElse Date.Now > deadline
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Return condition()
    End Function

    ''' <summary>
    ''' Runs a step and returns the "caption: text" of every message box it showed, closing each one.
    ''' </summary>
    Function MessagesOf(ByVal [step] As Action) As List(Of String)
        Dim shown As New List(Of String)
        Using closer As New System.Windows.Forms.Timer With {.Interval = 100}
            AddHandler closer.Tick,
                Sub()
                    Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                    If box IsNot Nothing Then
                        Dim text = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)
                        shown.Add(box.Text & ": " & CStr(text))
                        box.Close()
                    End If
                End Sub
            closer.Start()
            [step]()
        End Using
        Return shown
    End Function

    ''' <summary>Shows a new main window; its Load must show no message.</summary>
    Function ShowForm() As frmWeatherDesktop
        Dim port = service.Value
        Dim form As New frmWeatherDesktop
        Assert.Empty(MessagesOf(AddressOf form.Show))
        Application.DoEvents()
        Return form
    End Function

End Module
