Imports CommandXpress

Public Class IPSecurityTests

    <Fact>
    Public Sub StaticShowRuleBuildsItsCommandLineWithQuotes()
        Dim form_ As Form1 = StartForm1()
        OpenCommand(form_, "Network", "Netsh", "IPSecurity", "Static", "Show", "Rule")
        Tick(form_, "All")
        SetText(form_, "Policy", "Office Policy")
        Choose(form_, "Level", "Verbose")
        Assert.Equal("Netsh ipsec static show rule all policy=""Office Policy"" level=verbose", form_.CommandBox.Text.Trim())
    End Sub

End Class
