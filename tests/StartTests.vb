''' <summary>
''' Checks the main window as it starts: a fresh default instance, once shown, should read Ready and
''' show the host and port held in the saved settings.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartShowsReadyAndTheSavedHostAndPort()
        OnUi(Sub()
                 ' A new default instance, shown as My.Application shows the main window.
                 Global.WELVERIX.My.MyProject.Forms.mainForm = Nothing
                 Dim main As mainForm = Global.WELVERIX.My.MyProject.Forms.mainForm
                 main.Show()
                 Assert.Equal("Ready", main.lblStatus.Text)
                 Assert.Equal(Global.WELVERIX.My.Settings.Host, main.txtHost.Text)
                 Assert.Equal(Global.WELVERIX.My.Settings.Port, main.txtPort.Text)
             End Sub)
    End Sub
End Class
