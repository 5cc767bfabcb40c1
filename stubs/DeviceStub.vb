' Stand-in for the Ethernet gateway device, which can't be had here. It is not the device: it keeps
' a small state (password, Modbus master address, the devices on its bus) and answers each command
' that the program sends, in the device's framing: UTF-8 text ended by Chr(4), fields joined by "_".
'
' Start: mono DeviceStub.exe [port] [device type] [bus] [password]
'   port        TCP port to listen on, default 5100
'   device type the reply to "?", default "EmoMB"
'   bus         the Modbus devices as address:code pairs, for example "12:84,30:71"; default none
'   password    the login password; default none
Public Class DeviceStub

    Private ReadOnly deviceType As String
    Private ReadOnly bus As New SortedDictionary(Of Integer, Byte)
    Private password As String
    Private masterAddress As Integer

    ' Codes that the program knows and that the stand-in acknowledges with _OK.
    Private Shared ReadOnly okCodes() As String = {"CM", "NM", "STI", "STS", "STG", "STD", "STM", "STP", "STT", "SDH", "CDH", "SNI", "SIT", "SWP", "CPW", "CEMA", "CEMH", "CEMP"}
    ' Codes whose text must not be empty.
    Private Shared ReadOnly textCodes() As String = {"SPW", "SEMA", "SEMH", "SEMP"}

    Public Sub New(ByVal deviceType As String, ByVal busDevices As String, ByVal password As String)
        Me.deviceType = deviceType
        Me.password = password
        For Each pair As String In busDevices.Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries)
            Dim fields() As String = pair.Split(":"c)
            bus(CInt(fields(0))) = CByte(fields(1))
        Next
    End Sub

    ''' <summary>
    ''' The replies to one command, without their terminators.
    ''' </summary>
    Public Overridable Function Answer(ByVal command As String) As List(Of String)
        Dim fields() As String = command.Split("_"c)
        Dim code As String = fields(0)
        Dim text As String = If(command.Length > code.Length, command.Substring(code.Length + 1), "")
        Dim replies As New List(Of String)
        Select Case True
            Case command = "LPSW"
                replies.Add(If(password = "", "LPSW_OK", "LPSW_RE"))
            Case code = "LPSW"
                replies.Add(If(text = password, "LPSW_OK", "LPSW_ER"))
            Case command = "?"
                replies.Add(deviceType)
            Case code = "SPP"
                If text = "" Then
                    replies.Add("SPP_ER")
                Else
                    password = text
                    replies.Add("SPP_OK")
                End If
            Case code = "CPP"
                password = ""
                replies.Add("CPP_OK")
            Case code = "SMA"
                masterAddress = CInt(Val(text))
                replies.Add("SMA_OK")
            Case code = "SIA"
                Dim address As Integer = CInt(Val(text))
                If address < 1 Or address > 254 Then
                    replies.Add("SIA_ER_AR")
                ElseIf address = masterAddress Then
                    replies.Add("SIA_ER_ME")
                ElseIf bus.ContainsKey(address) Then
                    replies.Add("SIA_ER_AU")
                Else
                    replies.Add("SIA_OK")
                End If
            Case code = "PRE"
                replies.Add(Presence(CInt(Val(text))))
            Case code = "SCI"
                For address As Integer = 1 To 254
                    replies.Add(Presence(address))
                Next
                replies.Add("SCI_OK")
            Case code = "TX"
                replies.Add(If(text = "", "TX_ER", "TX_OK_" & text))
            Case Array.IndexOf(textCodes, code) >= 0
                replies.Add(code & If(text = "", "_ER", "_OK"))
            Case code = "CS", Array.IndexOf(okCodes, code) >= 0, code.StartsWith("SCV")
                replies.Add(code & "_OK")
            Case Else
                replies.Add(code & "_ER")
        End Select
        Return replies
    End Function

    Private Function Presence(ByVal address As Integer) As String
        If bus.ContainsKey(address) Then
            Return "PRE_" & address & "_" & bus(address)
        End If
        Return "DA_ER_" & address
    End Function

    ''' <summary>
    ''' Serves one client at a time, any number in turn, until the listener is stopped.
    ''' </summary>
    Public Sub Serve(ByVal listener As TcpListener)
        Do
            Dim client As TcpClient
            Try
                client = listener.AcceptTcpClient()
            Catch ex As SocketException
                Return
            Catch ex As ObjectDisposedException
                Return
            End Try
            Using client
                Try
                    Talk(client.GetStream())
                Catch ex As System.IO.IOException
                End Try
            End Using
        Loop
    End Sub

    Private Sub Talk(ByVal stream As NetworkStream)
        Dim received As String = ""
        Dim chunk(4095) As Byte
        Do
            Dim count As Integer = stream.Read(chunk, 0, chunk.Length)
            If count = 0 Then Return
            received &= Text.Encoding.UTF8.GetString(chunk, 0, count)
            Dim messages() As String = received.Split(Chr(4))
            received = messages(messages.Length - 1)
            For idx As Integer = 0 To messages.Length - 2
                If messages(idx) = "" Then Continue For
                For Each reply As String In Answer(messages(idx))
                    Dim bytes() As Byte = Text.Encoding.UTF8.GetBytes(reply & Chr(4))
                    stream.Write(bytes, 0, bytes.Length)
                Next
                If messages(idx) = "CS" Then Return
            Next
        Loop
    End Sub
End Class

Public Module Program

    Public Sub Main(ByVal args() As String)
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 5100)
        Dim device As New DeviceStub(If(args.Length > 1, args(1), "EmoMB"), If(args.Length > 2, args(2), ""), If(args.Length > 3, args(3), ""))
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("Device stand-in listening on 127.0.0.1:" & port)
        device.Serve(listener)
    End Sub
End Module
