Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs every test body on one UI thread, where the program's default form instances live, and
''' starts stand-ins for the device on free loopback ports.
''' </summary>
Public Module Harness

    Private ReadOnly work As New Concurrent.BlockingCollection(Of Action)
    Private uiThread As Thread

    Public Sub OnUi(ByVal body As Action)
        SyncLock work
            If uiThread Is Nothing Then
                uiThread = New Thread(Sub()
                                          For Each item As Action In work.GetConsumingEnumerable()
                                              item()
                                          Next
                                      End Sub)
                uiThread.IsBackground = True
                uiThread.SetApartmentState(ApartmentState.STA)
                uiThread.Start()
            End If
        End SyncLock
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        work.Add(Sub()
                     Try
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

    ''' <summary>Starts a stand-in and returns its port.</summary>
    Public Function StartDevice(ByVal deviceType As String, Optional ByVal bus As String = "", Optional ByVal password As String = "") As Integer
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim device As New DeviceStub.DeviceStub(deviceType, bus, password)
        Dim server As New Thread(Sub() device.Serve(listener))
        server.IsBackground = True
        server.Start()
        Return CType(listener.LocalEndpoint, IPEndPoint).Port
    End Function

    ''' <summary>Pumps messages until the condition holds; fails after five seconds.</summary>
    Public Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim limit As DateTime = DateTime.Now.AddSeconds(5)
        Do Until condition()
            If DateTime.Now > limit Then Throw New TimeoutException("condition not met in time")
            Application.DoEvents()
            Thread.Sleep(5)
        Loop
    End Sub
End Module
