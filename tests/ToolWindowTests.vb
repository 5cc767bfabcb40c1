''' <summary>Jobs 14 to 17: the tool windows, opened from the main window.</summary>
Public Class ToolWindowTests

    <Fact>
    Public Sub SearchListsTheDevicesOnTheBus()
        OnUi(Sub()
                 ' A third device is at 254, the last address that SCI walks, so the search must
                 ' cover the whole range to list it.
                 Dim device As New RecordingDevice("EmoMB", "12:84,30:71,254:200")
                 Dim main As mainForm = Connect(device)
                 main.btnMbSearch.PerformClick()
                 Dim search As frmMbBusSearch = Global.WELVERIX.My.MyProject.Forms.frmMbBusSearch
                 ' The test waits both for the three entries and for Close to be enabled again,
                 ' which marks the end of the search.
                 WaitFor(Function() search.lstDevices.Items.Count >= 3 AndAlso search.btnClose.Enabled)
                 Assert.Equal("SCI", device.Last)
                 ' Each entry is the address, then the device name decoded from its code. Code 200
                 ' has no name, so it shows Unknown.
                 Assert.Equal({"12 Temperature sensor", "30 2 OUTPUT device", "254 Unknown"}, search.lstDevices.Items.Cast(Of String)().ToArray())
                 Assert.Equal("Close", search.btnClose.Text)
                 search.btnClose.PerformClick()
             End Sub)
    End Sub

    <Fact>
    Public Sub CheckShowsAPresentAndAnAbsentDevice()
        OnUi(Sub()
                 Dim device As New RecordingDevice("EmoMB")
                 Dim main As mainForm = Connect(device)
                 main.btnCheckMbDevices.PerformClick()
                 Dim check As frmMbBusCheck = Global.WELVERIX.My.MyProject.Forms.frmMbBusCheck
                 check.nupDeviceAddress.Value = 30
                 check.btnCheckAddress.PerformClick()
                 WaitFor(Function() check.txtDeviceAnswer.Text <> "")
                 Assert.Equal("Presence address 30 device code 71 (2 OUTPUT device)", check.txtDeviceAnswer.Text)
                 check.nupDeviceAddress.Value = 31
                 check.btnCheckAddress.PerformClick()
                 WaitFor(Function() check.txtDeviceAnswer.Text = "No device answer 31")
                 Assert.Equal({"PRE_30", "PRE_31"}, device.Received.Skip(2).ToArray())
                 check.btnClose.PerformClick()
             End Sub)
    End Sub

    <Fact>
    Public Sub SendRfCodeShowsTheTxAnswer()
        OnUi(Sub()
                 Dim device As New RecordingDevice("RF EthCmd 1")
                 Dim main As mainForm = Connect(device)
                 main.btnSendCodeRf.PerformClick()
                 Dim rf As SendRfCode = Global.WELVERIX.My.MyProject.Forms.SendRfCode
                 rf.txtCode.Text = "A1B2"
                 rf.btnSendCode.PerformClick()
                 WaitFor(Function() rf.txtDeviceAnswer.Text <> "")
                 Assert.Equal("TX_A1B2", device.Last)
                 Assert.Equal("TX_OK_A1B2", rf.txtDeviceAnswer.Text)
                 rf.btnClose.PerformClick()
             End Sub)
    End Sub

    <Fact>
    Public Sub FreeCommandShowsEveryReplyAndNothingElseReacts()
        OnUi(Sub()
                 Dim device As New RecordingDevice("EmoMB")
                 Dim main As mainForm = Connect(device)
                 main.btnFreeCommand.PerformClick()
                 Dim free As frmFreeCommand = Global.WELVERIX.My.MyProject.Forms.frmFreeCommand
                 free.txtCmd.Text = ""
                 ' An empty command is expected never to be sent; the final list of received
                 ' commands holds only SIT_20 and CS.
                 free.btnSendCmd.PerformClick()
                 free.txtCmd.Text = "SIT_20"
                 ' The status is cleared so the later check can show that no reply in the
                 ' free-command window changed the main window.
                 main.lblStatus.Text = ""
                 free.btnSendCmd.PerformClick()
                 WaitFor(Function() free.txtAnswer.Text = "SIT_OK")
                 ' CS_OK would disconnect from the main window; here it only shows.
                 free.txtCmd.Text = "CS"
                 free.btnSendCmd.PerformClick()
                 WaitFor(Function() free.txtAnswer.Text = "CS_OK")
                 Assert.Equal({"SIT_20", "CS"}, device.Received.Skip(2).ToArray())
                 Assert.Equal("", main.lblStatus.Text)
                 Assert.True(main.btnDisconnect.Enabled)
                 free.btnClose.PerformClick()
             End Sub)
    End Sub

    <Theory>
    <InlineData(0, "MASTER")>
    <InlineData(84, "Temperature sensor")>
    <InlineData(79, "Unknown")>
    Public Sub DecodeTypeDeviceNamesKnownCodes(ByVal code As Byte, ByVal name As String)
        ' This test needs no window shown, so it runs without OnUi; code 79 has no name and falls
        ' through to Unknown.
        Assert.Equal(name, frmMbBusSearch.decode_type_device(code))
    End Sub

    <Fact>
    Public Sub NoAnswerGoesToSearchThenCheckThenStatusBar()
        OnUi(Sub()
                 ' The script answers the login and identify with LPSW_OK and EmoMB. It then
                 ' answers each of the next three messages with a no-answer reply for addresses 7,
                 ' 8 and 9, and stays silent afterwards.
                 Dim main As mainForm = ConnectTo(ServeScript({"LPSW_OK" & Chr(4)}, {"EmoMB" & Chr(4)},
                                                              {"DA_ER_7" & Chr(4)}, {"DA_ER_8" & Chr(4)}, {"DA_ER_9" & Chr(4)}))
                 WaitFor(Function() main.lblStatus.Text = "EmonCMS Modbus activated!")
                 main.btnCheckMbDevices.PerformClick()
                 Dim check As frmMbBusCheck = Global.WELVERIX.My.MyProject.Forms.frmMbBusCheck
                 main.btnMbSearch.PerformClick()
                 Dim search As frmMbBusSearch = Global.WELVERIX.My.MyProject.Forms.frmMbBusSearch
                 ' The search is expected to show its progress at address 7 and then stall with
                 ' Close disabled, since the script sends nothing more for it.
                 WaitFor(Function() search.btnClose.Text = "Wait...(7/254)")
                 Assert.False(search.btnClose.Enabled)
                 ' The open check window received nothing, so the first no-answer reply went only
                 ' to the search.
                 Assert.Equal("", check.txtDeviceAnswer.Text)
                 search.Close()
                 ' With the search closed, the next reply, DA_ER_8, is expected in the check
                 ' window. After the check window closes, DA_ER_9 for Info is expected on the
                 ' status bar.
                 check.btnCheckAddress.PerformClick()
                 WaitFor(Function() check.txtDeviceAnswer.Text = "No device answer 8")
                 check.btnClose.PerformClick()
                 main.btnInfo.PerformClick()
                 WaitFor(Function() main.lblStatus.Text = "No device answer 9")
             End Sub)
    End Sub
End Class
