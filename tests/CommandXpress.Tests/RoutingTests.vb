Imports CommandXpress

Public Class RoutingTests

    <Fact>
    Public Sub ShowMfeStatisticsBuildsItsCommandLine()
        Dim form_ As Form1 = StartForm1()
        OpenCommand(form_, "Network", "Netsh", "Routing", "IP", "Show", "MFEStatistics")
        SetText(form_, "GroupAddress", "224.0.1.1")
        Choose(form_, "Type", "Active")
        Tick(form_, "ShowAllStatistics")
        Assert.Equal("Netsh routing ip show mfestats grpaddr=224.0.1.1 type=active stats=all", form_.CommandBox.Text.Trim())
    End Sub

End Class
