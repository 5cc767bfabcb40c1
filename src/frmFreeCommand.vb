''' <summary>
''' Passes the command text, exactly as typed, to the main form's network sender.
''' </summary>
Public Class frmFreeCommand

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnSendCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendCmd.Click
        mainForm.send_net_data(txtCmd.Text)
    End Sub
End Class
