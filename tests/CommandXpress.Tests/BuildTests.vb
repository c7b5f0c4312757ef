Imports CommandXpress

' Building a command (job 3) and finding one (job 5), then the rules they rest on.
Public Class BuildTests

    ''' <summary>
    ''' Sets one option of each input kind on DSQUERY Computer: a drop-down, a text box and a check
    ''' box. The chosen entries are written in command form, so "Forest root" becomes forestroot and
    ''' "One Level" becomes -scope onelevel, and the name "PC 01" is quoted because it contains a
    ''' space.
    ''' </summary>
    <Fact>
    Public Sub EachInputControlPutsItsValueInTheCommandLine()
        Dim form_ As Form1 = StartForm1()
        OpenCommand(form_, "Active Directory", "DSCommands", "DSQUERY", "Computer")
        Choose(form_, "StartNode", "Forest root")
        SetText(form_, "OutputFormat", "upn")
        Choose(form_, "SearchScope", "One Level")
        SetText(form_, "Name", "PC 01")
        Tick(form_, "Disabled")
        Assert.Equal("Dsquery Computer forestroot -o upn -scope onelevel -name ""PC 01"" -disabled", form_.CommandBox.Text.Trim())
    End Sub

    ''' <summary>
    ''' Find with "dsm" first lands on DSMOD under DSCommands. A second click continues from that
    ''' match to DSMOVE rather than starting again from the top.
    ''' </summary>
    <Fact>
    Public Sub FindSelectsTheMatchingCommandAndThenTheNext()
        Dim form_ As Form1 = StartForm1()
        form_.CommandSearchTextBox.Text = "dsm"
        form_.FindCommandButton.PerformClick()
        Assert.Equal("DSCommands", form_.CommandsListView1.SelectedItems(0).Text)
        Assert.Equal("DSMOD", form_.CommandsListView2.SelectedItems(0).Text)
        form_.FindCommandButton.PerformClick()
        Assert.Equal("DSMOVE", form_.CommandsListView2.SelectedItems(0).Text)
    End Sub

    ''' <summary>
    ''' The metric is set first, then the interface, then the command, yet the line reads "add
    ''' METRIC 5 IF 2". Each option therefore has a fixed place in the line, whatever order it is
    ''' set in.
    ''' </summary>
    <Fact>
    Public Sub OptionsStandInSlotOrderWhateverOrderTheyAreSetIn()
        Dim form_ As Form1 = StartForm1()
        OpenCommand(form_, "Network", "Route")
        SetText(form_, "RouteMetric", "5")
        SetText(form_, "InterfaceNumber", "2")
        Choose(form_, "Command", "Add")
        Assert.Equal("Route add METRIC 5 IF 2", form_.CommandBox.Text.Trim())
    End Sub

    ''' <summary>
    ''' Directory and the /X: key text are quoted around their spaces, while Pathname stays bare.
    ''' Filename, typed with quotes already, is not quoted a second time.
    ''' </summary>
    <Fact>
    Public Sub TextIsQuotedWhereTheItemAsks()
        Dim form_ As Form1 = StartForm1()
        OpenCommand(form_, "Security", "Cipher")
        SetText(form_, "Directory", "C:\My Dir")
        SetText(form_, "Pathname", "C:\a b")
        ' The item is chosen by its position, so this index must stay in step with the order of
        ' the Cipher options.
        form_.LastCommandsListView.Items(14).Selected = True ' BackupEFSCertificateAndKeys, a check box with text
        TypeText(form_.MultiInputText, "C:\k ey")
        SetText(form_, "Filename", """C:\f g""")
        Assert.Equal("Cipher /S:""C:\My Dir"" C:\a b /X:""C:\k ey"" ""C:\f g""", form_.CommandBox.Text.Trim())
        ' TaskKill's Filter is quoted even with no space: typing x gives /FI "x".
        form_ = StartForm1()
        OpenCommand(form_, "Process/Service", "TaskKill")
        SetText(form_, "Filter", "x")
        Assert.Equal("Taskkill /FI ""x""", form_.CommandBox.Text.Trim())
    End Sub

    ''' <summary>
    ''' Each pair is checked from a different side. Ticking the decrypt switch after the encrypt
    ''' switch leaves only /D. AllNamesInGroup unticks Name. FlushDNS replaces All.
    ''' </summary>
    <Fact>
    Public Sub AnExclusiveSwitchClearsItsRival()
        Dim form_ As Form1 = StartForm1()
        OpenCommand(form_, "Security", "Cipher")
        Tick(form_, "EncryptSpecifiedDirectories")
        Tick(form_, " DecryptSpecifiedDirectories")
        Assert.Equal("Cipher /D", form_.CommandBox.Text.Trim())
        OpenCommand(form_, "Network", "Net", "Send")
        SetText(form_, "Name", "bob")
        Tick(form_, "AllNamesInGroup")
        Assert.False(OptionItem(form_.LastCommandsListView, "Name").Checked)
        OpenCommand(form_, "Network", "IPConfig")
        Tick(form_, "All")
        Tick(form_, "FlushDNS")
        Assert.Equal("Ipconfig /flushdns", form_.CommandBox.Text.Trim())
    End Sub

    ''' <summary>
    ''' On Net Send only Message is bold, so bold marks a required option and every other item must
    ''' be regular weight.
    ''' </summary>
    <Fact>
    Public Sub OnlyRequiredItemsAreMarked()
        Dim form_ As Form1 = StartForm1()
        OpenCommand(form_, "Network", "Net", "Send")
        For Each item_ As ListViewItem In form_.LastCommandsListView.Items
            Assert.Equal(item_.Text = "Message", item_.Font.Bold)
        Next
    End Sub

    ''' <summary>
    ''' Ipconfig matches once, so the second click runs past the end, and the third click starts
    ''' over at IPConfig.
    ''' </summary>
    <Fact>
    Public Sub FindPastTheLastMatchShowsTheEndAndStartsOver()
        Dim form_ As Form1 = StartForm1()
        form_.CommandSearchTextBox.Text = "Ipconfig"
        form_.FindCommandButton.PerformClick()
        form_.FindCommandButton.PerformClick()
        ' The end message is checked only after Timer1 stops. DoEvents lets its Tick run, and the
        ' five-second cap keeps a timer that never stops from hanging the test.
        Dim until_ As Date = Now.AddSeconds(5)
        While form_.Timer1.Enabled And Now < until_
            Application.DoEvents()
        End While
        Assert.StartsWith("Search has reached the end", form_.CommandBox.Text)
        form_.FindCommandButton.PerformClick()
        Assert.Equal("IPConfig", form_.CommandsListView1.SelectedItems(0).Text)
    End Sub

End Class
