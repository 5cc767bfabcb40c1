''' <summary>
''' Scans the bus and lists the devices that answer. Loading clears the list and sends SCI through
''' the main form. add_mb_device and no_answer each keep Close disabled and show progress as the
''' reported address out of 254. add_mb_device also lists the address with a readable type name from
''' decode_type_device. end_search makes the form closable again.
''' </summary>
Public Class frmMbBusSearch

    Private Sub frmMbBusSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lstDevices.Items.Clear()
        mainForm.send_net_data("SCI")
    End Sub

    Public Sub add_mb_device(ByVal address As String, ByVal device_code As String)
        ' Val then CByte turn text into a byte: address "5" with code "71" lists as "5 2 OUTPUT
        ' device". Non-numeric code text gives 0 and shows MASTER. A value above 255 makes CByte
        ' throw.
        lstDevices.Items.Add(address & " " & decode_type_device(CByte(Val(device_code))))
        btnClose.Enabled = False
        ' Val drops leading zeros, so address "007" shows Wait...(7/254).
        btnClose.Text = "Wait...(" & Val(address) & "/254)"
    End Sub

    Public Sub no_answer(ByVal address As String)
        btnClose.Enabled = False
        btnClose.Text = "Wait...(" & Val(address) & "/254)"
    End Sub

    Public Sub end_search()
        ' Only this method re-enables Close after progress has disabled it.
        btnClose.Enabled = True
        btnClose.Text = "Close"
    End Sub

    ''' <summary>
    ''' Codes not listed, including gaps such as 79 or 119, return Unknown.
    ''' </summary>
    Public Shared Function decode_type_device(ByRef type_device_byte As Byte) As String
        Select Case type_device_byte
            Case 0
                Return "MASTER"
            Case 65
                Return "Analog INPUT"
            Case 71
                Return "2 OUTPUT device"
            Case 72
                Return "8 I/O device"
            Case 73
                Return "2 I/O device"
            Case 74
                Return "4 I/O device"
            Case 75
                Return "4 OUTPUT device"
            Case 76
                Return "4 INPUT device"
            Case 77
                Return "Analog + 8 I/O device"
            Case 78
                Return "4 I/O device T"
            Case 80
                Return "PAN camera control"
            Case 84
                Return "Temperature sensor"
            Case 85
                Return "TH sensor"
            Case 112
                Return "Touch switch 1"
            Case 113
                Return "Touch switch 2"
            Case 114
                Return "Touch switch 3"
            Case 115
                Return "Touch switch 4"
            Case 116
                Return "Touch switch 4 NS"
            Case 117
                Return "Touch switch 6 NS"
            Case 118
                Return "Touch switch 5"
            Case 120
                Return "PWM controller 1CH"
            Case 121
                Return "PWM controller 1CH R2"
            Case 125
                Return "PWM controller 3CH"
            Case Else
                Return "Unknown"
        End Select
    End Function


    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
