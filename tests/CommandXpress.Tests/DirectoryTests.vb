Imports CommandXpress

Public Class DirectoryTests

    <Fact>
    Public Sub GPUpdateBuildsItsCommandLine()
        Dim form_ As Form1 = StartForm1()
        OpenCommand(form_, "Active Directory", "GPUpdate")
        Choose(form_, "Target", "Computer")
        Tick(form_, "ReapplyAllPolicySettings")
        SetText(form_, "WaitForPolicyProcessing(seconds)", "30")
        Assert.Equal("Gpupdate /Target:computer /force /wait:30", form_.CommandBox.Text.Trim())
    End Sub

End Class
