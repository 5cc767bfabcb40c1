''' <summary>Jobs 2 to 13: the main window against the device stand-in.</summary>
Public Class MainFormJobsTests

    <Fact>
    Public Sub ConnectLogsInAndRemembersHostAndPort()
        OnUi(Sub()
                 Dim device As New RecordingDevice("EmoMB")
                 Dim main As mainForm = Connect(device)
                 ' Exactly two commands are expected on connect: the login probe, then "?". Any
                 ' other command sent while connecting would fail this assertion.
                 Assert.Equal({"LPSW", "?"}, device.Received.ToArray())
                 Assert.Equal("EmonCMS Modbus activated!", main.lblStatus.Text)
                 Assert.True(main.btnDisconnect.Enabled)
                 Assert.False(main.btnConnect.Enabled)
                 ' The typed host and port are expected in the saved settings once the connection
                 ' succeeds.
                 Assert.Equal("127.0.0.1", Global.WELVERIX.My.Settings.Host)
                 Assert.Equal(main.txtPort.Text, Global.WELVERIX.My.Settings.Port)
             End Sub)
    End Sub

    <Fact>
    Public Sub LoginWithPasswordPromptsAgainAfterAWrongOne()
        OnUi(Sub()
                 Dim device As New RecordingDevice("EmoMon", "", "secret")
                 ' The harness timer takes one queued answer per prompt, in order, so both answers
                 ' must be queued before connecting.
                 PromptAnswers.Enqueue("wrong")
                 PromptAnswers.Enqueue("secret")
                 Dim main As mainForm = ConnectTo(Serve(device))
                 WaitFor(Function() main.lblStatus.Text = "EmonCMS activated!")
                 Assert.Equal({"LPSW", "LPSW_wrong", "LPSW_secret", "?"}, device.Received.ToArray())
                 ' Each dialog is recorded as its title and text joined by ": ". There are two
                 ' identical entries because the first answer is rejected and the prompt opens
                 ' again.
                 Assert.Equal({"Password required: Insert device password", "Password required: Insert device password"}, Dialogs.ToArray())
             End Sub)
    End Sub

    <Fact>
    Public Sub ConnectWhereNothingListensShowsConnectionError()
        OnUi(Sub()
                 ' Port 0 lets the system pick a free port. Stopping the listener at once leaves a
                 ' port where nothing accepts, so the connect attempt is refused.
                 Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
                 listener.Start()
                 Dim port As Integer = CType(listener.LocalEndpoint, Net.IPEndPoint).Port
                 listener.Stop()
                 Dim main As mainForm = ConnectTo(port)
                 ' This is checked straight after the click, with no wait, so the error status is
                 ' expected to be set before ConnectTo returns.
                 Assert.Equal("Connection ERROR!", main.lblStatus.Text)
                 Assert.True(main.btnConnect.Enabled)
                 Assert.False(main.btnDisconnect.Enabled)
             End Sub)
    End Sub

    <Theory>
    <InlineData("RF EthCmd 1", "Eth Modbus activated! RF disabled!", "grpMbBusDeviceConf grpMbBusNormal grpDhcpDns grpEmoncms")>
    <InlineData("iT EthConv 2", "RF Eth activated! (IOT)", "grpRfEthConf grpRfEthNorm grpDhcpDns grpEmoncms")>
    <InlineData("EmoMon", "EmonCMS activated!", "grpRfEthConf grpRfEthNorm grpMbBusDeviceConf grpMbBusNormal")>
    <InlineData("EmoMB", "EmonCMS Modbus activated!", "grpRfEthConf grpRfEthNorm")>
    <InlineData("EmoMB2", "EmonCMS Modbus bus activated!", "grpRfEthConf grpRfEthNorm")>
    <InlineData("Other 9", "Unknown device", "")>
    Public Sub IdentifyDisablesTheGroupsThatDoNotApplyUntilDisconnect(ByVal deviceType As String, ByVal status As String, ByVal disabled As String)
        OnUi(Sub()
                 Dim main As mainForm = Connect(New RecordingDevice(deviceType))
                 Dim groups() As GroupBox = {main.grpRfEthConf, main.grpRfEthNorm, main.grpMbBusDeviceConf, main.grpMbBusNormal, main.grpDhcpDns, main.grpEmoncms}
                 Assert.Equal(status, main.lblStatus.Text)
                 ' The names are joined in the order of the groups array, so each expected string
                 ' must list them in that order.
                 Assert.Equal(disabled, String.Join(" ", groups.Where(Function(g) Not g.Enabled).Select(Function(g) g.Name)))
                 ClickFor(main.btnDisconnect, "Disconnected")
                 ' After Disconnect, all six groups are expected to be enabled again, whatever the
                 ' device type disabled.
                 Assert.True(groups.All(Function(g) g.Enabled))
                 Assert.True(main.btnConnect.Enabled)
             End Sub)
    End Sub

    <Fact>
    Public Sub CloseSocketDisconnectsOnCsOk()
        OnUi(Sub()
                 Dim device As New RecordingDevice("EmoMB")
                 Dim main As mainForm = Connect(device)
                 ClickFor(main.btnCloseSocket, "Disconnected")
                 Assert.Equal("CS", device.Last)
                 Assert.True(main.btnConnect.Enabled)
                 Assert.False(main.btnDisconnect.Enabled)
             End Sub)
    End Sub

    <Fact>
    Public Sub SwitchModeShowsTheActiveMode()
        OnUi(Sub()
                 Dim device As New RecordingDevice("EmoMB")
                 Dim main As mainForm = Connect(device)
                 ClickFor(main.btnConfMode, "CONF MODE active")
                 ClickFor(main.btnNormalMode, "NORMAL MODE active")
                 ' Skip(2) drops the LPSW and "?" sent while connecting. The same pattern recurs
                 ' below, so only the commands caused by the test remain.
                 Assert.Equal({"CM", "NM"}, device.Received.Skip(2).ToArray())
             End Sub)
    End Sub

    <Fact>
    Public Sub NetworkSettingsAreSentAsTyped()
        OnUi(Sub()
                 Dim device As New RecordingDevice("EmoMB")
                 Dim main As mainForm = Connect(device)
                 ' The boxes are in groups of four, one group each for the IP, subnet, gateway and
                 ' DNS, matching the order of the values below.
                 Dim boxes() As TextBox = {main.txtIP1, main.txtIP2, main.txtIP3, main.txtIP4, main.txtSub1, main.txtSub2, main.txtSub3, main.txtSub4,
                                           main.txtGat1, main.txtGat2, main.txtGat3, main.txtGat4, main.txtDns1, main.txtDns2, main.txtDns3, main.txtDns4}
                 Dim values() As String = {"192", "168", "1", "10", "255", "255", "255", "0", "192", "168", "1", "1", "8", "8", "4", "4"}
                 For idx As Integer = 0 To boxes.Length - 1
                     boxes(idx).Text = values(idx)
                 Next
                 ' Each hex pair is expected to be sent in decimal: 0A=10, 1B=27, 2C=44, 3D=61,
                 ' 4E=78, 5F=95, giving STM_10_27_44_61_78_95.
                 main.txtMAC.Text = "0A-1B-2C-3D-4E-5F"
                 main.nupTcpPort.Value = 5200
                 main.nupTimeoutNet.Value = 30
                 ClickFor(main.btnSendIP, "IP address set!")
                 ClickFor(main.btnSendSUB, "SUBNET address set!")
                 ClickFor(main.btnSendGAT, "GATEWAY address set!")
                 ClickFor(main.btnSendDNS, "DNS address set!")
                 ClickFor(main.btnSendMAC, "MAC address set!")
                 ClickFor(main.btnSetDhcp, "DHCP mode set!")
                 ClickFor(main.btnSetFixedIp, "Fixed IP mode set!")
                 ClickFor(main.setTcpPort, "TCP port set!")
                 ClickFor(main.btnTimeoutNet, "TIMEOUT set!")
                 ' After SNI the window is expected to be disconnected, as the last two assertions
                 ' check.
                 ClickFor(main.btnSetNewImp, "New settings enabled...Please reconnect")
                 Assert.Equal({"STI_192_168_1_10", "STS_255_255_255_0", "STG_192_168_1_1", "STD_8_8_4_4", "STM_10_27_44_61_78_95",
                               "SDH", "CDH", "STP_5200", "STT_30", "SNI"}, device.Received.Skip(2).ToArray())
                 Assert.False(main.btnDisconnect.Enabled)
                 Assert.True(main.btnConnect.Enabled)
             End Sub)
    End Sub

    <Fact>
    Public Sub AnEmptyAddressFieldSendsNothing()
        OnUi(Sub()
                 Dim device As New RecordingDevice("EmoMB")
                 Dim main As mainForm = Connect(device)
                 Dim buttons() As Button = {main.btnSendIP, main.btnSendSUB, main.btnSendGAT, main.btnSendDNS, main.btnSendMAC}
                 ' One field is emptied per address, so each send is expected to be refused
                 ' locally with that address's error.
                 Dim fields() As TextBox = {main.txtIP3, main.txtSub1, main.txtGat4, main.txtDns2, main.txtMAC}
                 Dim errors() As String = {"IP address error", "SUBNET address error", "GATEWAY address error", "DNS address error", "MAC address error"}
                 For idx As Integer = 0 To buttons.Length - 1
                     fields(idx).Text = ""
                     ClickFor(buttons(idx), errors(idx))
                 Next
                 ' A MAC written with colons is also expected to be refused.
                 main.txtMAC.Text = "0A:1B:2C:3D:4E:5F"
                 ClickFor(main.btnSendMAC, "MAC address error")
                 Pump(200)
                 Assert.Equal(2, device.Received.Count)
             End Sub)
    End Sub

    <Fact>
    Public Sub DevicePasswordIsSetAndCleared()
        OnUi(Sub()
                 Dim device As New RecordingDevice("EmoMB")
                 Dim main As mainForm = Connect(device)
                 main.txtPassword.Text = ""
                 ClickFor(main.btnSetPassword, "PASSWORD ERROR!")
                 main.txtPassword.Text = "secret"
                 ClickFor(main.btnSetPassword, "PASSWORD set!")
                 ClickFor(main.btnSetNoPassword, "NO PASSWORD set!")
                 Assert.Equal({"SPP_", "SPP_secret", "CPP"}, device.Received.Skip(2).ToArray())
             End Sub)
    End Sub

    <Fact>
    Public Sub ModbusMasterSettingsAreSent()
        OnUi(Sub()
                 Dim device As New RecordingDevice("EmoMB")
                 Dim main As mainForm = Connect(device)
                 main.nupMbTimeout.Value = 60
                 main.nupMasterAddress.Value = 3
                 ClickFor(main.btnSetMBTimeout, "TiIMEOUT MB set!")
                 ClickFor(main.btnSetMbMaster, "MASTER MB set!")
                 Assert.Equal({"SIT_60", "SMA_3"}, device.Received.Skip(2).ToArray())
             End Sub)
    End Sub

    <Fact>
    Public Sub WebAccessSettingsAreSent()
        OnUi(Sub()
                 ' The web password and web port groups are both enabled for an unknown device type.
                 Dim device As New RecordingDevice("Other 9")
                 Dim main As mainForm = Connect(device)
                 main.txtWebPassword.Text = ""
                 ClickFor(main.btnSetWebPassword, "PSW WEB ERROR!")
                 main.txtWebPassword.Text = "web"
                 ClickFor(main.btnSetWebPassword, "PSW WEB set!")
                 ClickFor(main.btnSetNoWebPassword, "NO WEB PWD set!")
                 main.nupTcpWebPort.Value = 8080
                 ClickFor(main.btnTcpWebPortSet, "WEB port set!")
                 ' SWP and CPW are plain acknowledged codes and need no text.
                 Assert.Equal({"SPW_", "SPW_web", "CPW", "SWP_8080"}, device.Received.Skip(2).ToArray())
             End Sub)
    End Sub

    <Fact>
    Public Sub EmonCmsSettingsAreSent()
        OnUi(Sub()
                 Dim device As New RecordingDevice("EmoMB")
                 Dim main As mainForm = Connect(device)
                 main.txtEmonAdr.Text = ""
                 ' SEMA, SEMH and SEMP behave like SPW: an empty text gets code_ER. CEMA, CEMH and
                 ' CEMP are always acknowledged.
                 ClickFor(main.btnSetEmonAdr, "EMONCMS ADRESS ERROR!")
                 main.txtEmonAdr.Text = "emoncms.example"
                 ClickFor(main.btnSetEmonAdr, "EMONCMS ADRESS set!")
                 ClickFor(main.btnSetNoEmonAdr, "NO EMONCMS ADRESS set!")
                 main.txtEmonPath.Text = ""
                 ClickFor(main.btnSetEmonPath, "EMONCMS PATH ERROR!")
                 main.txtEmonPath.Text = "/input/post"
                 ClickFor(main.btnSetEmonPath, "EMONCMS PATH set!")
                 ClickFor(main.btnSetNoEmonPath, "NO EMONCMS PATH set!")
                 main.txtEmonApi.Text = ""
                 ClickFor(main.btnSetApi, "EMONCMS API ERROR!")
                 main.txtEmonApi.Text = "key1"
                 ClickFor(main.btnSetApi, "EMONCMS API set!")
                 ClickFor(main.btnSetNoApi, "NO EMONCMS API set!")
                 Assert.Equal({"SEMA_", "SEMA_emoncms.example", "CEMA", "SEMH_", "SEMH_/input/post", "CEMH", "SEMP_", "SEMP_key1", "CEMP"},
                              device.Received.Skip(2).ToArray())
             End Sub)
    End Sub

    <Fact>
    Public Sub ScvValueReplyIsShownInAMessageBox()
        OnUi(Sub()
                 Dim device As New RecordingDevice("EmoMB")
                 Dim main As mainForm = Connect(device)
                 main.cmbSCV.Text = "SCV3"
                 main.nupSCV.Value = 1200
                 main.setSCV.PerformClick()
                 ' The reply is shown in a message box, not on the status bar, so the test waits
                 ' for the harness to record and close that box.
                 WaitFor(Function() Dialogs.Count = 1)
                 Assert.Equal("SCV3_1200", device.Last)
                 Assert.Equal("Answer from device: operation OK!: SCV3 OK", Dialogs(0))
             End Sub)
    End Sub

    <Fact>
    Public Sub InfoShowsTheDeviceReplyInAMessageBox()
        OnUi(Sub()
                 Dim device As New RecordingDevice("EmoMB")
                 Dim main As mainForm = Connect(device)
                 main.btnInfo.PerformClick()
                 WaitFor(Function() Dialogs.Count = 1)
                 Assert.Equal({"LPSW", "?", "?"}, device.Received.ToArray())
                 Assert.Equal("Answer from device: EmoMB", Dialogs(0))
             End Sub)
    End Sub

    <Fact>
    Public Sub ProgramModbusAddressShowsOkOrTheError()
        OnUi(Sub()
                 Dim device As New RecordingDevice("EmoMB")
                 Dim main As mainForm = Connect(device)
                 main.nupProgramMbAddress.Value = 5
                 ClickFor(main.btnSetAddress, "MB set address OK!")
                 main.nupProgramMbAddress.Value = 12
                 ClickFor(main.btnSetAddress, "MB set address error: address used by another DEVICE")
                 Assert.Equal({"SIA_5", "SIA_12"}, device.Received.Skip(2).ToArray())
             End Sub)
    End Sub

    <Fact>
    Public Sub RepliesAreFramedAcrossAndWithinReads()
        OnUi(Sub()
                 ' The first reply arrives in two reads; the next read holds two replies. A reply
                 ' that lacks its status field is dropped, and the next one is still decoded.
                 PromptAnswers.Enqueue("pw")
                 ' ServeScript uses one entry for each Chr(4)-ended message it receives. It writes
                 ' each part of that entry 300 ms apart, so "LPSW_" and "RE" arrive in separate
                 ' reads.
                 Dim main As mainForm = ConnectTo(ServeScript({"LPSW_", "RE" & Chr(4)}, {"LPSW_OK" & Chr(4) & "EmoMon" & Chr(4)},
                                                              {"SDH" & Chr(4)}, {"SDH_OK" & Chr(4)}))
                 WaitFor(Function() main.lblStatus.Text = "EmonCMS activated!")
                 Assert.Equal({"Password required: Insert device password"}, Dialogs.ToArray())
                 ' This first click is expected to show nothing. The pause lets its reply arrive
                 ' and be handled before the second click clears the status and waits for the DHCP
                 ' text.
                 main.btnSetDhcp.PerformClick()
                 Pump(500)
                 ClickFor(main.btnSetDhcp, "DHCP mode set!")
             End Sub)
    End Sub
End Class
