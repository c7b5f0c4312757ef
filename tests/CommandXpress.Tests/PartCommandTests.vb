Imports CommandXpress

' One real command of each part, built through its options as a user builds it.
Public Class PartCommandTests

    ' Part Routing.
    <Fact>
    Public Sub ShowMfeStatisticsBuildsItsCommandLine()
        ' Options are written in lower case as key=value. "Active" becomes type=active, ticking
        ' ShowAllStatistics adds stats=all, and the command MFEStatistics appears as mfestats.
        Dim form_ As Form1 = StartForm1()
        OpenCommand(form_, "Network", "Netsh", "Routing", "IP", "Show", "MFEStatistics")
        SetText(form_, "GroupAddress", "224.0.1.1")
        Choose(form_, "Type", "Active")
        Tick(form_, "ShowAllStatistics")
        Assert.Equal("Netsh routing ip show mfestats grpaddr=224.0.1.1 type=active stats=all", form_.CommandBox.Text.Trim())
        ' DHCPRelay appears as relay, and RefreshRate as rr=5.
        OpenCommand(form_, "Network", "Netsh", "Routing", "IP", "DHCPRelay", "Show", "Global")
        SetText(form_, "RefreshRate", "5")
        Assert.Equal("Netsh routing ip relay show global rr=5", form_.CommandBox.Text.Trim())
    End Sub

    ' Part DHCP and WINS.
    <Fact>
    Public Sub WinsDeletePartnerBuildsItsCommandLine()
        ' The Push partner type is written as its number, type=1, and the Confirm tick adds
        ' confirm=y.
        Dim form_ As Form1 = StartForm1()
        OpenCommand(form_, "Network", "Netsh", "WINS", "Server", "Delete", "Partner")
        SetText(form_, "ServerIP", "10.0.0.2")
        Choose(form_, "PartnerType", "Push")
        Tick(form_, "Confirm")
        Assert.Equal("Netsh wins server delete partner server=10.0.0.2 type=1 confirm=y", form_.CommandBox.Text.Trim())
        OpenCommand(form_, "Network", "Netsh", "WINS", "Server", "Set", "LogParam")
        ' The long drop-down entry is written as event=1.
        Choose(form_, "Event", "Log detailed events to system event log")
        Assert.Equal("Netsh wins server set logparam event=1", form_.CommandBox.Text.Trim())
    End Sub

    ' Part Network.
    <Fact>
    Public Sub PersistentRouteAddBuildsItsCommandLine()
        ' Persistent is ticked before the command is chosen, yet -p still precedes add. MASK comes
        ' before the mask, and the gateway comes last.
        Dim form_ As Form1 = StartForm1()
        OpenCommand(form_, "Network", "Route")
        Tick(form_, "Persistent")
        Choose(form_, "Command", "Add")
        SetText(form_, "Destination", "10.0.0.0")
        SetText(form_, "DestinationMask", "255.0.0.0")
        SetText(form_, "Gateway", "10.0.0.1")
        Assert.Equal("Route -p add 10.0.0.0 MASK 255.0.0.0 10.0.0.1", form_.CommandBox.Text.Trim())
    End Sub

    ' Part IPSecurity, RemoteAccess and IIS.
    <Fact>
    Public Sub StaticShowRuleBuildsItsCommandLineWithQuotes()
        ' All is written as a bare word. Policy's two-word value is quoted.
        Dim form_ As Form1 = StartForm1()
        OpenCommand(form_, "Network", "Netsh", "IPSecurity", "Static", "Show", "Rule")
        Tick(form_, "All")
        SetText(form_, "Policy", "Office Policy")
        Choose(form_, "Level", "Verbose")
        Assert.Equal("Netsh ipsec static show rule all policy=""Office Policy"" level=verbose", form_.CommandBox.Text.Trim())
        OpenCommand(form_, "Network", "Netsh", "IPSecurity", "Static", "Set", "Policy")
        ' A one-word name stays unquoted, while the MMSecMethods list with its space is quoted.
        SetText(form_, "Name", "Office")
        SetText(form_, "MMSecMethods", "3DES-SHA1-2 DES-MD5-1")
        Assert.Equal("Netsh ipsec static set policy name=Office mmsecmethods=""3DES-SHA1-2 DES-MD5-1""", form_.CommandBox.Text.Trim())
    End Sub

    ' Part Directory services and system tools.
    <Fact>
    Public Sub GPUpdateBuildsItsCommandLine()
        ' Computer is written in lower case after /Target:, ReapplyAllPolicySettings becomes
        ' /force, and the option whose list text includes "(seconds)" must be named in full to be
        ' found.
        Dim form_ As Form1 = StartForm1()
        OpenCommand(form_, "Active Directory", "GPUpdate")
        Choose(form_, "Target", "Computer")
        Tick(form_, "ReapplyAllPolicySettings")
        SetText(form_, "WaitForPolicyProcessing(seconds)", "30")
        Assert.Equal("Gpupdate /Target:computer /force /wait:30", form_.CommandBox.Text.Trim())
        OpenCommand(form_, "Network", "DNSCommand", "Config", "Server")
        ' Only the 0x1 prefix of the chosen drop-down entry enters the line.
        Choose(form_, "LogLevel", "0x1-Log queries.")
        Assert.Equal("Dnscmd /config /loglevel 0x1", form_.CommandBox.Text.Trim())
        OpenCommand(form_, "System", "BootConfig", "RemSwitches")
        ' RemSwitches appears as /rmsw, followed by /MM and then /ID 1.
        Tick(form_, "MaximumRAM")
        SetText(form_, "BootID", "1")
        Assert.Equal("BootCfg /rmsw /MM /ID 1", form_.CommandBox.Text.Trim())
    End Sub

End Class
