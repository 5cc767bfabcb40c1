' Provides a form that configures a networked device over TCP with a text protocol: each message
' is UTF-8 text ending in Chr(4), and its fields are separated by underscores. Connecting opens
' the socket and sends "LPSW" to start the login. A timer then polls the socket and collects text
' in NETbuffer until a read leaves it ending in the terminator. It splits that text into messages
' and passes each one to decode_data. decode_data updates the status label, sends answers to other
' open forms found with test_open_form, asks for a password, or reads the device kind after login.
' The button handlers build command strings and send them all through send_net_data, which adds
' the terminator and disconnects if the write fails.
Imports System.Net.Sockets
Public Class mainForm

    ''' <summary>
    ''' Created again on each connect_net call, closed and set to Nothing by btnDisconnect_Click;
    ''' tmrData_Tick reads its Available count on every tick.
    ''' </summary>
    Private net_client As TcpClient
    Private net_stream As NetworkStream
    ''' <summary>
    ''' Set True only after Connect and GetStream succeed, and btnDisconnect_Click closes the client
    ''' and stream only while it is True.
    ''' </summary>
    Private tcp_net_connected As Boolean
    ''' <summary>
    ''' Holds the last password typed in insertSendPSW, including an empty one when the prompt is
    ''' cancelled.
    ''' </summary>
    Private strPSW As String

    ''' <summary>
    ''' Holds received text across timer ticks until a read leaves it ending in the Chr(4)
    ''' terminator, because one message can arrive in several reads.
    ''' </summary>
    Dim NETbuffer As String = ""
    ''' <summary>
    ''' Set True by an LPSW_OK answer and cleared by the next reply that matches no known code,
    ''' which decode_data then reads as the device kind.
    ''' </summary>
    Dim init As Boolean

    ''' <summary>
    ''' Host and port come back from the settings that connect_net stores after its last successful
    ''' connection.
    ''' </summary>
    Private Sub mainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblStatus.Text = "Ready"
        no_op_state()
        txtHost.Text = My.Settings.Host
        txtPort.Text = My.Settings.Port
        btnDisconnect.Enabled = False

    End Sub

    ''' <summary>
    ''' The progress bar works as a three-step indicator: 0 when idle, 50 after send_net_data starts
    ''' a send, and 100 when decode_data handles a reply.
    ''' </summary>
    Private Sub no_op_state()
        prgValue.Style = ProgressBarStyle.Blocks
        prgValue.Value = 0

    End Sub

    Private Sub busy_op_state()
        prgValue.Value = 50
        prgValue.Style = ProgressBarStyle.Blocks


    End Sub
    Private Sub ok_op_state()
        prgValue.Value = 100
        prgValue.Style = ProgressBarStyle.Blocks



    End Sub

    ''' <summary>
    ''' Connect to network server
    ''' </summary>
    Private Sub connect_net()

        ' Any failure in this block goes to Catch, including an unreachable host, a refused
        ' connection or a port outside the valid range. Val turns text that is not a number into
        ' 0.
        Try

            net_client = New TcpClient
            ' A reply left partly received by the last connection is not carried into this one.
            NETbuffer = ""
            ' Lets the "Please wait connection..." label and the progress bar repaint before the
            ' blocking Connect call holds up the UI thread.
            Application.DoEvents()
            net_client.Connect(Me.txtHost.Text, CInt(Val(Me.txtPort.Text)))
            net_stream = net_client.GetStream
            Me.btnDisconnect.Enabled = True
            Me.btnConnect.Enabled = False
            ' Polling starts only once the stream exists, because tmrData_Tick reads from
            ' net_client and net_stream.
            Me.tmrData.Start()
            Me.lblStatus.Text = "Server connected."
            Me.tcp_net_connected = True
            ' Host and port are stored only after a successful connection, so a failed attempt
            ' does not replace the last working values.
            My.Settings.Host = txtHost.Text
            My.Settings.Port = txtPort.Text

            no_op_state()
        Catch
            ' The buttons are reset so the user can try again. tcp_net_connected is not changed
            ' here.
            net_client.Close()
            Me.btnDisconnect.Enabled = False
            Me.btnConnect.Enabled = True
            Me.lblStatus.Text = "Connection ERROR!"
            no_op_state()

        End Try

    End Sub

    ''' <summary>
    ''' Timer reading from network buffer
    ''' </summary>
    Private Sub tmrData_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrData.Tick
        Try

            ' The timer stays stopped while the data is handled. decode_data can open a MsgBox or
            ' an InputBox, and the message loop those dialogs run would otherwise deliver further
            ' ticks that read the socket again. Start follows End Try, so polling resumes even
            ' after an exception.
            Me.tmrData.Stop()
            If Me.net_client.Available > 0 Then


                ' Read the data
                ' store it in a byte buffer
                Dim Bytes(net_client.Available - 1) As Byte
                Me.net_stream.Read(Bytes, 0, Bytes.Length)

                ' Convert the byte buffer to a string
                Dim str_read As String = System.Text.Encoding.UTF8.GetString(Bytes)

                NETbuffer &= str_read
                ' Text is decoded only when the last character is the terminator. For example, a
                ' read of "LPSW_OK" & Chr(4) & "CM_O" waits. The next read of "K" & Chr(4)
                ' completes the buffer, which then splits into "LPSW_OK", "CM_OK" and a trailing
                ' empty element.
                If NETbuffer.Substring(NETbuffer.Length - 1) = Chr(4) Then
                    Dim separated_string() As String
                    separated_string = NETbuffer.Split(Chr(4))
                    ' The buffer is emptied before decoding, so a reply that decode_data fails on
                    ' is dropped and not decoded again with the next read.
                    NETbuffer = ""
                    ' Because the buffer ends in Chr(4), the last array element is always empty,
                    ' and the loop stops at Length - 2 to skip it. Two terminators in a row give
                    ' an empty message, which reaches decode_data's Case Else.
                    For idx As Integer = 0 To separated_string.Length - 2

                        decode_data(separated_string(idx))

                    Next

                End If
            End If
        Catch
        End Try
        Me.tmrData.Start()
    End Sub

    ''' <summary>
    ''' Decode data from device
    ''' </summary>
    Private Sub decode_data(ByRef data_to_decode As String)
        ' Fields 1 and 2 are read without checking the field count. A message with fewer fields
        ' throws, and the Catch in tmrData_Tick then drops the remaining messages of that batch.
        Dim separated_string() As String
        separated_string = data_to_decode.Split("_"c)
        ' Any decoded reply moves the progress bar to 100, whether or not the reply reports
        ' success.
        ok_op_state()

        ' While frmFreeCommand is open, every reply is shown there as raw text and nothing else is
        ' decoded, not even login or CS answers.
        If test_open_form("frmFreeCommand") = True Then
            frmFreeCommand.txtAnswer.Text = data_to_decode
            Exit Sub
        End If
        Select Case separated_string(0)
            ' The answer to "LPSW" or "LPSW_<password>". OK sets init and sends "?" so the next
            ' unmatched reply identifies the device. RE (password required) or any other answer
            ' opens the password prompt again.
            Case "LPSW" 'Login Password
                If separated_string(1) = "OK" Then
                    lblStatus.Text = "Login ok!"
                    init = True
                    send_ask()

                ElseIf separated_string(1) = "RE" Then
                    lblStatus.Text = "Login required!"
                    insertSendPSW()

                Else
                    lblStatus.Text = "Login error!"
                    insertSendPSW()
                End If

            ' CS_OK runs the same path as the user clicking Disconnect, so the socket is closed
            ' locally after the device confirms.
            Case "CS" 'Close Socket
                If separated_string(1) = "OK" Then
                    btnDisconnect.PerformClick()

                End If
            ' The format is PRE_<address>_<code>. The search form takes precedence over the check
            ' form. The check form shows the code through frmMbBusSearch.decode_type_device, and
            ' CByte throws if the code is not a number from 0 to 255.
            Case "PRE" 'Presence MB device
                If test_open_form("frmMbBusSearch") = True Then
                    frmMbBusSearch.add_mb_device(separated_string(1), separated_string(2))

                ElseIf test_open_form("frmMbBusCheck") = True Then
                    frmMbBusCheck.txtDeviceAnswer.Text = "Presence address " & separated_string(1) & " device code " & separated_string(2) & " (" & frmMbBusSearch.decode_type_device(CByte(separated_string(2))) & ")"
                End If

            ' The raw reply goes to the SendRfCode form only if it is open. Otherwise the reply is
            ' ignored.
            Case "TX" 'Answer from device over TX on RF
                If test_open_form("SendRfCode") Then
                    SendRfCode.txtDeviceAnswer.Text = data_to_decode
                End If
            ' The format is SIA_OK or SIA_ER_<reason>. An error reason not listed here leaves the
            ' label unchanged.
            Case "SIA" 'Set Modbus address
                If separated_string(1) = "OK" Then
                    lblStatus.Text = "MB set address OK!"

                ElseIf separated_string(1) = "ER" Then
                    Select Case separated_string(2)
                        Case "AR" : lblStatus.Text = "MB set address error: address out of range"
                        Case "ME" : lblStatus.Text = "MB set address error: address used by MASTER"
                        Case "AU" : lblStatus.Text = "MB set address error: address used by another DEVICE"
                        Case "PR" : lblStatus.Text = "MB set address error: programming error"
                        Case "NA" : lblStatus.Text = "MB set address error: programming error"
                    End Select

                End If

            ' For DA_ER_<address>, the message goes to the search form if it is open, otherwise to
            ' the check form, and otherwise to the status label.
            Case "DA" 'Device answer error
                If separated_string(1) = "UNK" Then
                    lblStatus.Text = "Unknown device answer"
                ElseIf separated_string(1) = "ER" Then
                    If test_open_form("frmMbBusSearch") Then
                        frmMbBusSearch.no_answer(separated_string(2))

                    ElseIf test_open_form("frmMbBusCheck") Then
                        frmMbBusCheck.txtDeviceAnswer.Text = "No device answer " & separated_string(2)
                    Else
                        lblStatus.Text = "No device answer " & separated_string(2)
                    End If

                End If
            ' CM and NM are answers to the conf-mode and normal-mode buttons. Only OK and ER
            ' change the label.
            Case "CM" 'Confmode
                If separated_string(1) = "OK" Then
                    lblStatus.Text = "CONF MODE active"

                ElseIf separated_string(1) = "ER" Then
                    lblStatus.Text = "ERRORE COMANDO (CONF MODE)"
                End If


            ' For this and the following set or remove codes, only an OK answer updates the label.
            ' Any other answer leaves the previous status text.
            Case "STI" 'Set Ip
                If separated_string(1) = "OK" Then
                    lblStatus.Text = "IP address set!"
                End If
            Case "SDH" 'set DHCP
                If separated_string(1) = "OK" Then
                    lblStatus.Text = "DHCP mode set!"
                End If
            Case "CDH" 'remove DHCP
                If separated_string(1) = "OK" Then
                    lblStatus.Text = "Fixed IP mode set!"
                End If

            Case "STS" 'set subnet
                If separated_string(1) = "OK" Then
                    lblStatus.Text = "SUBNET address set!"
                End If
            Case "STG" 'set gateway
                If separated_string(1) = "OK" Then
                    lblStatus.Text = "GATEWAY address set!"
                End If

            Case "STD" 'set DNS
                If separated_string(1) = "OK" Then
                    lblStatus.Text = "DNS address set!"
                End If

            Case "STM" 'set MAC
                If separated_string(1) = "OK" Then
                    lblStatus.Text = "MAC address set!"
                End If

            Case "STP" 'set TCP port
                If separated_string(1) = "OK" Then
                    lblStatus.Text = "TCP port set!"
                End If
            Case "STT" 'set TCP timeout
                If separated_string(1) = "OK" Then
                    lblStatus.Text = "TIMEOUT set!"
                End If

            ' SPP, SPW, SEMA, SEMH and SEMP also report an error for any answer other than OK.
            Case "SPP" ' Set Password
                If separated_string(1) = "OK" Then
                    lblStatus.Text = "PASSWORD set!"

                Else
                    lblStatus.Text = "PASSWORD ERROR!"
                End If

            Case "CPP" 'Clear Password 
                If separated_string(1) = "OK" Then
                    lblStatus.Text = "NO PASSWORD set!"
                End If
            ' The answer to the SNI command that btnSetNewImp_Click sends.
            Case "SNI"
                If separated_string(1) = "OK" Then
                    ' The current socket is closed right away, and the label then asks for a reconnect.
                    btnDisconnect.PerformClick()
                    lblStatus.Text = "New settings enabled...Please reconnect"
                End If

            Case "SIT" 'set MB timeout
                If separated_string(1) = "OK" Then
                    lblStatus.Text = "TiIMEOUT MB set!"
                End If

            Case "SMA" 'set MB MASTER
                If separated_string(1) = "OK" Then
                    lblStatus.Text = "MASTER MB set!"
                End If

            Case "SWP" 'set WEB PORT
                If separated_string(1) = "OK" Then
                    lblStatus.Text = "WEB port set!"
                End If

            Case "SPW" 'set WEB PWD
                If separated_string(1) = "OK" Then
                    lblStatus.Text = "PSW WEB set!"
                Else
                    lblStatus.Text = "PSW WEB ERROR!"
                End If

            Case "CPW" 'Remove WEB PWD
                If separated_string(1) = "OK" Then
                    lblStatus.Text = "NO WEB PWD set!"
                End If

            Case "SEMA" 'SET EMONCMS ADDRESS
                If separated_string(1) = "OK" Then
                    lblStatus.Text = "EMONCMS ADRESS set!"
                Else
                    lblStatus.Text = "EMONCMS ADRESS ERROR!"
                End If

            Case "CEMA" 'REMOVE EMONCMS ADDRESS
                If separated_string(1) = "OK" Then
                    lblStatus.Text = "NO EMONCMS ADRESS set!"
                End If

            Case "SEMH" 'SET EMONCMS PATH
                If separated_string(1) = "OK" Then
                    lblStatus.Text = "EMONCMS PATH set!"
                Else
                    lblStatus.Text = "EMONCMS PATH ERROR!"
                End If

            Case "CEMH" 'REMOVE EMONCMS PATH
                If separated_string(1) = "OK" Then
                    lblStatus.Text = "NO EMONCMS PATH set!"
                End If


            Case "SEMP" 'SET EMONCMS API
                If separated_string(1) = "OK" Then
                    lblStatus.Text = "EMONCMS API set!"
                Else
                    lblStatus.Text = "EMONCMS API ERROR!"
                End If

            Case "CEMP" 'REMOVE EMONCMS API
                If separated_string(1) = "OK" Then
                    lblStatus.Text = "NO EMONCMS API set!"
                End If

            ' SCI_OK tells the search form that the bus search is finished. It is ignored if that
            ' form is closed.
            Case "SCI" 'END SEARCH
                If separated_string(1) = "OK" Then


                    If test_open_form("frmMbBusSearch") Then
                        frmMbBusSearch.end_search()

                    End If
                End If



            Case "NM" 'Normal mode
                If separated_string(1) = "OK" Then
                    lblStatus.Text = "NORMAL MODE active"
                ElseIf separated_string(1) = "ER" Then
                    lblStatus.Text = "ERRORE COMANDO (NORMAL MODE)"
                End If

            ' Replies that match no code are handled in one of three ways. Before login completes,
            ' with no search form open, they appear in a message box whose title depends on
            ' whether "OK" occurs anywhere in the text. After LPSW_OK, the first such reply
            ' identifies the device. If init is False and the search form is open, the reply is
            ' dropped.
            Case Else
                If test_open_form("frmFreeCommand") = False And test_open_form("frmMbBusSearch") = False And init = False Then


                    ' Underscores are shown as spaces. For example, a reply "X_OK" appears as "X
                    ' OK" with the information icon and the "operation OK!" title.
                    If data_to_decode.Contains("OK") = True Then
                        MsgBox(data_to_decode.Replace("_", " "), MsgBoxStyle.Information, "Answer from device: operation OK!")
                    Else
                        MsgBox(data_to_decode.Replace("_", " "), MsgBoxStyle.Exclamation, "Answer from device")


                    End If


                ElseIf init = True Then

                    ' init is cleared before the comparison, so only one reply is read as the
                    ' identification, even when it turns out to be "Unknown device".
                    init = False
                    ' The whole reply must match exactly. Each known kind disables the control
                    ' groups it does not use, and btnDisconnect_Click enables all six groups
                    ' again.
                    If data_to_decode = "RF EthCmd 1" Then


                        lblStatus.Text = "Eth Modbus activated! RF disabled!"
                        grpMbBusDeviceConf.Enabled = False
                        grpMbBusNormal.Enabled = False

                        grpDhcpDns.Enabled = False
                        grpEmoncms.Enabled = False
                    ElseIf data_to_decode = "iT EthConv 2" Then

                        lblStatus.Text = "RF Eth activated! (IOT)"

                        grpRfEthConf.Enabled = False
                        grpRfEthNorm.Enabled = False

                        grpDhcpDns.Enabled = False
                        grpEmoncms.Enabled = False

                    ElseIf data_to_decode = "EmoMon" Then

                        lblStatus.Text = "EmonCMS activated!"
                        grpRfEthConf.Enabled = False
                        grpRfEthNorm.Enabled = False


                        grpMbBusDeviceConf.Enabled = False
                        grpMbBusNormal.Enabled = False


                    ElseIf data_to_decode = "EmoMB" Then
                        grpRfEthConf.Enabled = False
                        grpRfEthNorm.Enabled = False

                        lblStatus.Text = "EmonCMS Modbus activated!"

                    ElseIf data_to_decode = "EmoMB2" Then
                        grpRfEthConf.Enabled = False
                        grpRfEthNorm.Enabled = False

                        lblStatus.Text = "EmonCMS Modbus bus activated!"

                    Else

                        lblStatus.Text = "Unknown device"
                    End If

                End If


        End Select
    End Sub


    ''' <summary>
    ''' Asking data on connection
    ''' </summary>
    Private Sub send_ask()
        ' This is the same "?" query that btnInfo sends. Here it follows LPSW_OK while init is
        ' True, so the answer is read as the device kind and not shown in a message box.
        Dim new_data As String = "?"

        send_net_data(new_data)

    End Sub

    ''' <summary>
    ''' Insert and send password.
    ''' </summary>
    Private Sub insertSendPSW()

        ' InputBox returns an empty string on Cancel, so cancelling sends nothing.
        strPSW = InputBox("Insert device password", "Password required")
        If strPSW <> "" Then
            Dim new_data As String = "LPSW_" & strPSW
            send_net_data(new_data)

        End If
    End Sub

    ''' <summary>
    ''' Send data to device 
    ''' </summary>
    Public Sub send_net_data(ByRef data_send As String)
        ' Empty or Nothing input sends nothing but still sets the bar to 50. For "CM", the bytes
        ' are "CM" followed by the 0x04 terminator. If the write fails, for example because the
        ' stream is Nothing or closed, the Disconnect button is clicked in code. The bar stays at
        ' 50 until a reply is decoded.
        Dim bytesToSend() As Byte

        busy_op_state()
        Try

            If Not String.IsNullOrEmpty(data_send) Then

                bytesToSend = System.Text.Encoding.UTF8.GetBytes(data_send & Chr(4))

                ' Send the message
                net_stream.Write(bytesToSend, 0, bytesToSend.Length)

            End If
        Catch
            btnDisconnect.PerformClick()
        End Try

    End Sub

    ''' <summary>
    ''' "LPSW" without a password opens the login, and the device answers LPSW_OK or LPSW_RE. It is
    ''' sent even when connect_net failed, in which case send_net_data's Catch handles the write
    ''' error.
    ''' </summary>
    Private Sub btnConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnect.Click

        Dim new_data As String = "LPSW"

        lblStatus.Text = "Please wait connection..."
        busy_op_state()
        btnConnect.Enabled = False
        connect_net()
        send_net_data(new_data)

    End Sub

    Private Sub btnDisconnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisconnect.Click
        Try
            ' The timer is stopped first so no tick reads from the client while it is closed and
            ' set to Nothing.
            Me.tmrData.Stop()
            ' These are the six groups that the device-kind reply in decode_data can disable. They
            ' are enabled again for the next connection.
            grpMbBusDeviceConf.Enabled = True
            grpMbBusNormal.Enabled = True
            grpRfEthConf.Enabled = True
            grpRfEthNorm.Enabled = True
            grpEmoncms.Enabled = True
            grpDhcpDns.Enabled = True

            ' If nothing is connected, only the controls and label are reset.
            If Me.tcp_net_connected = True Then
                Me.net_client.Client.Close()
                net_client.Close()
                net_client = Nothing


                net_stream.Close()

            End If

            Me.tcp_net_connected = False
            Me.btnDisconnect.Enabled = False
            Me.btnConnect.Enabled = True
            Me.lblStatus.Text = "Disconnected"
            no_op_state()


        Catch
            ' If closing throws, tcp_net_connected and the button states are left as they were
            ' before this handler ran.
            Me.lblStatus.Text = "Disconnection ERROR"
            no_op_state()
        End Try
    End Sub

    ''' <summary>
    ''' CM answers are handled by the "CM" case in decode_data.
    ''' </summary>
    Private Sub btnConfMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfMode.Click

        Dim new_data As String = "CM"
        send_net_data(new_data)


    End Sub

    Private Sub btnNormalMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNormalMode.Click

        Dim new_data As String = "NM"
        send_net_data(new_data)

    End Sub

    ''' <summary>
    ''' Test open form into the application
    ''' </summary>
    Public Shared Function test_open_form(ByRef form_name As String) As Boolean
        Dim frm As Form

        For Each frm In Application.OpenForms

            If frm.Name = form_name Then
                Return True
            End If
        Next
        Return False
    End Function

    Private Sub btnMbSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMbSearch.Click

        frmMbBusSearch.Show()

    End Sub

    ''' <summary>
    ''' Only emptiness is checked, and the text goes out as typed. For example, 192, 168, 1 and 10
    ''' give "STI_192_168_1_10". The subnet, gateway and DNS handlers follow the same pattern.
    ''' </summary>
    Private Sub btnSendIP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendIP.Click
        If txtIP1.Text <> "" And txtIP2.Text <> "" And txtIP3.Text <> "" And txtIP4.Text <> "" Then
            Dim new_data As String = "STI_" & txtIP1.Text & "_" & txtIP2.Text & "_" & txtIP3.Text & "_" & txtIP4.Text
            send_net_data(new_data)
        Else
            lblStatus.Text = "IP address error"
        End If
    End Sub

    Private Sub btnFreeCommand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFreeCommand.Click
        frmFreeCommand.Show()

    End Sub

    Private Sub btnSendSUB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendSUB.Click
        If txtSub1.Text <> "" And txtSub2.Text <> "" And txtSub3.Text <> "" And txtSub4.Text <> "" Then
            Dim new_data As String = "STS_" & txtSub1.Text & "_" & txtSub2.Text & "_" & txtSub3.Text & "_" & txtSub4.Text
            send_net_data(new_data)
        Else
            lblStatus.Text = "SUBNET address error"
        End If

    End Sub

    Private Sub btnSendGAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendGAT.Click
        If txtGat1.Text <> "" And txtGat2.Text <> "" And txtGat3.Text <> "" And txtGat4.Text <> "" Then
            Dim new_data As String = "STG_" & txtGat1.Text & "_" & txtGat2.Text & "_" & txtGat3.Text & "_" & txtGat4.Text
            send_net_data(new_data)
        Else
            lblStatus.Text = "GATEWAY address error"
        End If
    End Sub

    ''' <summary>
    ''' Reads two hex digits per byte, so "0A1B" gives {10, 27}. An odd length makes the last
    ''' Substring run past the end, and characters that are not hex throw a FormatException. The
    ''' caller catches both.
    ''' </summary>
    Private Function HexToByteArray(ByVal hex As String) As Byte()
        Dim NumberChars As Integer = hex.Length
        Dim bytes(NumberChars \ 2 - 1) As Byte
        For i As Integer = 0 To NumberChars - 1 Step 2
            bytes(i \ 2) = Convert.ToByte(hex.Substring(i, 2), 16)
        Next
        Return bytes
    End Function

    Private Sub btnSendMAC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendMAC.Click
        If txtMAC.Text <> "" Then
            ' After the dashes are removed, at least 12 hex digits are needed because six bytes
            ' are read. The bytes are sent in decimal, for example "STM_10_27_44_61_78_95".
            ' Other text, such as colons or fewer digits, shows the same error as an empty field.
            txtMAC.Text = txtMAC.Text.Replace("-", "")
            Try
                ' Text longer than 12 digits is accepted, and only the first six bytes are sent.
                Dim mac_address() As Byte = HexToByteArray(txtMAC.Text)
                Dim new_data As String = "STM_" & mac_address(0).ToString & "_" & mac_address(1).ToString & "_" & mac_address(2).ToString & "_" & mac_address(3).ToString & "_" & mac_address(4).ToString & "_" & mac_address(5).ToString
                send_net_data(new_data)
            Catch
                lblStatus.Text = "MAC address error"
            End Try
        Else
            lblStatus.Text = "MAC address error"
        End If
    End Sub

    ''' <summary>
    ''' When the device answers SNI_OK, decode_data disconnects and asks the user to reconnect.
    ''' </summary>
    Private Sub btnSetNewImp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetNewImp.Click
        Dim new_data As String = "SNI"
        send_net_data(new_data)
    End Sub

    ''' <summary>
    ''' The numeric value is sent as text. For example, a value of 500 gives "SIT_500". The TCP
    ''' port, master, timeout, address and web-port handlers work the same way.
    ''' </summary>
    Private Sub btnSetMBTimeout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetMBTimeout.Click
        Dim new_data As String = "SIT_" & nupMbTimeout.Value.ToString
        send_net_data(new_data)
    End Sub

    Private Sub setTcpPort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles setTcpPort.Click
        Dim new_data As String = "STP_" & nupTcpPort.Value.ToString
        send_net_data(new_data)
    End Sub

    Private Sub btnSetMbMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetMbMaster.Click
        Dim new_data As String = "SMA_" & nupMasterAddress.Value.ToString
        send_net_data(new_data)
    End Sub

    Private Sub btnTimeoutNet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTimeoutNet.Click
        Dim new_data As String = "STT_" & nupTimeoutNet.Value.ToString
        send_net_data(new_data)

    End Sub

    ''' <summary>
    ''' The password text goes after the underscore as typed, and an empty box sends "SPP_". The web
    ''' password and EmonCMS handlers send their text fields the same way.
    ''' </summary>
    Private Sub btnSetPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetPassword.Click
        Dim new_data As String = "SPP_" & txtPassword.Text
        send_net_data(new_data)


    End Sub

    Private Sub btnSetNoPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetNoPassword.Click
        Dim new_data As String = "CPP"

        send_net_data(new_data)
    End Sub

    Private Sub btnCheckMbDevices_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckMbDevices.Click
        frmMbBusCheck.Show()
    End Sub

    ''' <summary>
    ''' Asks the device to close the socket. The CS_OK answer then runs the local disconnect.
    ''' </summary>
    Private Sub btnCloseSocket_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseSocket.Click
        Dim new_data As String = "CS"

        send_net_data(new_data)
    End Sub

    Private Sub btnSetAddress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetAddress.Click
        Dim new_data As String = "SIA_" & nupProgramMbAddress.Value.ToString
        send_net_data(new_data)
    End Sub

    ''' <summary>
    ''' Outside login, init is False, so the answer reaches decode_data's Case Else. It appears in a
    ''' message box unless the search or free-command form is open.
    ''' </summary>
    Private Sub btnInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo.Click
        Dim new_data As String = "?"

        send_net_data(new_data)
    End Sub

    Private Sub btnTcpWebPortSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTcpWebPortSet.Click
        Dim new_data As String = "SWP_" & nupTcpWebPort.Value.ToString
        send_net_data(new_data)

    End Sub

    Private Sub btnSetWebPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetWebPassword.Click
        Dim new_data As String = "SPW_" & txtWebPassword.Text
        send_net_data(new_data)
    End Sub

    Private Sub btnSetNoWebPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetNoWebPassword.Click
        Dim new_data As String = "CPW"

        send_net_data(new_data)
    End Sub

    Private Sub btnSendCodeRf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendCodeRf.Click
        SendRfCode.Show()
    End Sub

    Private Sub btnSendDNS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendDNS.Click
        If txtDns1.Text <> "" And txtDns2.Text <> "" And txtDns3.Text <> "" And txtDns4.Text <> "" Then
            Dim new_data As String = "STD_" & txtDns1.Text & "_" & txtDns2.Text & "_" & txtDns3.Text & "_" & txtDns4.Text
            send_net_data(new_data)
        Else
            lblStatus.Text = "DNS address error"
        End If
    End Sub

    Private Sub btnSetEmonAdr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetEmonAdr.Click
        Dim new_data As String = "SEMA_" & txtEmonAdr.Text
        send_net_data(new_data)
    End Sub

    Private Sub btnSetNoEmonAdr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetNoEmonAdr.Click
        Dim new_data As String = "CEMA"
        send_net_data(new_data)
    End Sub

    Private Sub btnSetApi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetApi.Click
        Dim new_data As String = "SEMP_" & txtEmonApi.Text
        send_net_data(new_data)

    End Sub

    Private Sub btnSetNoApi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetNoApi.Click
        Dim new_data As String = "CEMP"
        send_net_data(new_data)

    End Sub

    Private Sub btnSetDhcp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetDhcp.Click
        Dim new_data As String = "SDH"
        send_net_data(new_data)
    End Sub

    Private Sub btnSetFixedIp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetFixedIp.Click
        Dim new_data As String = "CDH"
        send_net_data(new_data)
    End Sub

    Private Sub btnSetEmonPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetEmonPath.Click
        Dim new_data As String = "SEMH_" & txtEmonPath.Text
        send_net_data(new_data)

    End Sub

    Private Sub btnSetNoEmonPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetNoEmonPath.Click
        Dim new_data As String = "CEMH"
        send_net_data(new_data)

    End Sub

    Private Sub setSCV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles setSCV.Click
        ' The combo box text becomes the command code itself, followed by an underscore and the
        ' numeric value.
        Dim new_data As String = cmbSCV.Text & "_" & nupSCV.Value.ToString
        send_net_data(new_data)

    End Sub

    Private Sub prgValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles prgValue.Click


    End Sub


End Class
