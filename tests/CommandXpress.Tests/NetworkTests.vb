Imports CommandXpress

Public Class NetworkTests

    <Fact>
    Public Sub PersistentRouteAddBuildsItsCommandLine()
        Dim form_ As Form1 = StartForm1()
        OpenCommand(form_, "Network", "Route")
        Tick(form_, "Persistent")
        Choose(form_, "Command", "Add")
        SetText(form_, "Destination", "10.0.0.0")
        SetText(form_, "DestinationMask", "255.0.0.0")
        SetText(form_, "Gateway", "10.0.0.1")
        Assert.Equal("Route -p add 10.0.0.0 MASK 255.0.0.0 10.0.0.1", form_.CommandBox.Text.Trim())
    End Sub

End Class
