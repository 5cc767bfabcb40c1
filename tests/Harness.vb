<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The device stand-in, recording each command it is sent.</summary>
Public Class RecordingDevice
    Inherits DeviceStub.DeviceStub

    Public ReadOnly Received As New Concurrent.ConcurrentQueue(Of String)

    Public Sub New(ByVal deviceType As String, Optional ByVal bus As String = "12:84,30:71", Optional ByVal password As String = "")
        MyBase.New(deviceType, bus, password)
    End Sub

    Public Overrides Function Answer(ByVal command As String) As List(Of String)
        Received.Enqueue(command)
        Return MyBase.Answer(command)
    End Function

    Public ReadOnly Property Last As String
        Get
            Return Received.LastOrDefault()
        End Get
    End Property
End Class

''' <summary>
''' Runs every test body on one UI thread, where the program's default form instances live; starts
''' device stand-ins on free loopback ports; answers the dialogs that the program opens.
''' </summary>
Public Module Harness

    Private ReadOnly work As New Concurrent.BlockingCollection(Of Action)
    Private uiThread As Thread
    ''' <summary>Every message box and prompt closed so far, as "title: text".</summary>
    Public ReadOnly Dialogs As New List(Of String)
    ''' <summary>What the next password prompts are answered with.</summary>
    Public ReadOnly PromptAnswers As New Queue(Of String)

    Public Sub OnUi(ByVal body As Action)
        SyncLock work
            If uiThread Is Nothing Then
                uiThread = New Thread(AddressOf UiLoop)
                uiThread.IsBackground = True
                uiThread.SetApartmentState(ApartmentState.STA)
                uiThread.Start()
            End If
        End SyncLock
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        work.Add(Sub()
                     Try
                         Dialogs.Clear()
                         body()
                     Catch ex As Exception
                         failure = ex
                     Finally
                         done.Set()
                     End Try
                 End Sub)
        done.Wait()
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Private Sub UiLoop()
        ' The program's own forms have names; Mono's InputBox and MessageBox forms have none.
        Dim dialogTimer As New Windows.Forms.Timer With {.Interval = 20}
        AddHandler dialogTimer.Tick, Sub()
                                         For Each dialog As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Name = "").ToList()
                                             Dim prompt As TextBox = dialog.Controls.OfType(Of TextBox)().FirstOrDefault()
                                             If prompt IsNot Nothing Then
                                                 Dialogs.Add(dialog.Text & ": " & dialog.Controls.OfType(Of Label)().First().Text)
                                                 prompt.Text = If(PromptAnswers.Count > 0, PromptAnswers.Dequeue(), "")
                                                 CType(dialog.AcceptButton, Button).PerformClick()
                                             Else
                                                 Dim text As FieldInfo = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                                 Dialogs.Add(dialog.Text & ": " & CStr(text.GetValue(dialog)))
                                                 dialog.Close()
                                             End If
                                         Next
                                     End Sub
        dialogTimer.Start()
        For Each item As Action In work.GetConsumingEnumerable()
            item()
        Next
    End Sub

    ''' <summary>Serves a device on a free loopback port and returns the port.</summary>
    Public Function Serve(ByVal device As DeviceStub.DeviceStub) As Integer
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim server As New Thread(Sub() device.Serve(listener))
        server.IsBackground = True
        server.Start()
        Return CType(listener.LocalEndpoint, IPEndPoint).Port
    End Function

    ''' <summary>
    ''' A device that answers the n-th message it gets with the n-th script entry, written in parts
    ''' a moment apart, and then stays silent.
    ''' </summary>
    Public Function ServeScript(ByVal ParamArray script()() As String) As Integer
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim server As New Thread(Sub()
                                     Using client As TcpClient = listener.AcceptTcpClient(), stream As NetworkStream = client.GetStream()
                                         Dim chunk(4095) As Byte
                                         Dim entry As Integer = 0
                                         Do While entry < script.Length
                                             Dim count As Integer = stream.Read(chunk, 0, chunk.Length)
                                             If count = 0 Then Exit Do
                                             For messages As Integer = 1 To Text.Encoding.UTF8.GetString(chunk, 0, count).Count(Function(c) c = Chr(4))
                                                 For Each part As String In script(entry)
                                                     Dim bytes() As Byte = Text.Encoding.UTF8.GetBytes(part)
                                                     stream.Write(bytes, 0, bytes.Length)
                                                     Thread.Sleep(300)
                                                 Next
                                                 entry += 1
                                             Next
                                         Loop
                                         Thread.Sleep(1000)
                                     End Using
                                 End Sub)
        server.IsBackground = True
        server.Start()
        Return CType(listener.LocalEndpoint, IPEndPoint).Port
    End Function

    ''' <summary>The main window as the program shows it, disconnected.</summary>
    Public Function MainWindow() As mainForm
        Dim main As mainForm = Global.WELVERIX.My.MyProject.Forms.mainForm
        main.Show()
        If main.btnDisconnect.Enabled Then main.btnDisconnect.PerformClick()
        Return main
    End Function

    ''' <summary>Types the device's host and port into the main window and clicks Connect.</summary>
    Public Function ConnectTo(ByVal port As Integer) As mainForm
        Dim main As mainForm = MainWindow()
        main.txtHost.Text = "127.0.0.1"
        main.txtPort.Text = port.ToString()
        main.btnConnect.PerformClick()
        Return main
    End Function

    ''' <summary>Connects to the device and waits until the program has identified it.</summary>
    Public Function Connect(ByVal device As RecordingDevice) As mainForm
        Dim main As mainForm = ConnectTo(Serve(device))
        WaitFor(Function() device.Received.Contains("?") AndAlso main.lblStatus.Text <> "Login ok!")
        Return main
    End Function

    ''' <summary>Clicks the button and waits until the status bar shows the text.</summary>
    Public Sub ClickFor(ByVal button As Button, ByVal status As String)
        Global.WELVERIX.My.MyProject.Forms.mainForm.lblStatus.Text = ""
        button.PerformClick()
        WaitFor(Function() Global.WELVERIX.My.MyProject.Forms.mainForm.lblStatus.Text = status)
    End Sub

    ''' <summary>Pumps messages until the condition holds; fails after five seconds.</summary>
    Public Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim limit As DateTime = DateTime.Now.AddSeconds(5)
        Do Until condition()
            If DateTime.Now > limit Then Throw New TimeoutException("condition not met in time")
            Pump(5)
        Loop
    End Sub

    Public Sub Pump(ByVal milliseconds As Integer)
        Dim limit As DateTime = DateTime.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(5)
        Loop While DateTime.Now < limit
    End Sub
End Module
