''' <summary>
''' Queries one bus address by sending PRE_ followed by the spinner's value through the main form's
''' network sender.
''' </summary>
Public Class frmMbBusCheck

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnCheckAddress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckAddress.Click
        ' For address 5 this sends PRE_5.
        mainForm.send_net_data("PRE_" & nupDeviceAddress.Value.ToString)
    End Sub

    Private Sub frmMbBusCheck_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
