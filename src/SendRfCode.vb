''' <summary>
''' Sends the RF code the user typed to the main form's network sender, prefixed with TX_.
''' </summary>
Public Class SendRfCode

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnSendCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendCode.Click
        ' Text goes unchecked, so an empty box sends just TX_.
        mainForm.send_net_data("TX_" & txtCode.Text)
    End Sub
End Class
