Public Class StartTests

    <Fact>
    Public Sub StartShowsReadyAndTheSavedHostAndPort()
        OnUi(Sub()
                 Dim main As WELVERIX.mainForm = WELVERIX.My.MyProject.Forms.mainForm
                 main.Show()
                 Assert.Equal("Ready", main.lblStatus.Text)
                 Assert.Equal(WELVERIX.My.Settings.Host, main.txtHost.Text)
                 Assert.Equal(WELVERIX.My.Settings.Port, main.txtPort.Text)
                 Assert.Equal("localhost", main.txtHost.Text)
                 Assert.Equal("5100", main.txtPort.Text)
             End Sub)
    End Sub
End Class
