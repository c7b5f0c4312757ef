Imports CommandXpress

Public Class DhcpWinsTests

    <Fact>
    Public Sub WinsDeletePartnerBuildsItsCommandLine()
        Dim form_ As Form1 = StartForm1()
        OpenCommand(form_, "Network", "Netsh", "WINS", "Server", "Delete", "Partner")
        SetText(form_, "ServerIP", "10.0.0.2")
        Choose(form_, "PartnerType", "Push")
        Tick(form_, "Confirm")
        Assert.Equal("Netsh wins server delete partner server=10.0.0.2 type=1 confirm=y", form_.CommandBox.Text.Trim())
    End Sub

End Class
