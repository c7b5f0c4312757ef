Imports System.Reflection
Imports CommandXpress
Imports Settings = CommandXpress.My.MySettings

''' <summary>
''' Autocomplete, Preferences, Run As, the Help menu, the settings kept across runs and Exit,
''' through Form1's menus and the windows they open.
''' </summary>
Public Class SettingsTests

    Private form_ As Form1
    Private messages_ As New List(Of String)
    ' Run while the next message box is up, before it is closed.
    Private afterMessage_ As Action

    ' Starts the main window. Under Xvfb no window manager activates it, so Activated, which loads
    ' the settings and the autocomplete store, is raised here as a window manager would.
    Private Sub Start()
        form_ = StartForm1()
        Raise(form_, "OnActivated", EventArgs.Empty)
    End Sub

    ' Clicks a menu item and acts as the user on the windows it opens: a message box shown is read
    ' and closed, else the next step is taken, one a tick.
    Private Function Click(ByVal menu_ As MenuItem, ByVal ParamArray steps_() As Action) As String
        Dim queue_ As New Queue(Of Action)(steps_)
        Dim reader_ As New Timer With {.Interval = 50}, user_ As New Timer With {.Interval = 150}
        AddHandler reader_.Tick, AddressOf ReadMessageBox
        AddHandler user_.Tick, Sub() If queue_.Count > 0 Then queue_.Dequeue()()
        messages_.Clear()
        reader_.Start()
        user_.Start()
        menu_.PerformClick()
        Do While queue_.Count > 0
            Application.DoEvents()
        Loop
        reader_.Dispose()
        user_.Dispose()
        Return String.Join("|", messages_)
    End Function

    ' Mono's message box draws its text, kept in the field msgbox_text.
    Private Sub ReadMessageBox(ByVal sender As Object, ByVal e As EventArgs)
        For Each box_ As Form In Application.OpenForms
            Dim text_ As FieldInfo = box_.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If text_ IsNot Nothing Then
                messages_.Add(CStr(text_.GetValue(box_)))
                If afterMessage_ IsNot Nothing Then afterMessage_()
                afterMessage_ = Nothing
                box_.Close()
                Exit For
            End If
        Next
    End Sub

    Private Function Preferences() As PreferencesWindow
        Return Application.OpenForms.OfType(Of PreferencesWindow)().Single()
    End Function

    ' Types into the options' text box, and reads what its list box offers.
    Private Function Offered(ByVal text_ As String) As String
        form_.MultiInputText.Focus()
        TypeText(form_.MultiInputText, text_)
        Return If(form_.AutocompleteListBox.Visible, String.Join("|", form_.AutocompleteListBox.Items.Cast(Of String)()), "")
    End Function

    <Fact>
    Public Sub ValueTypedOnceIsOfferedKeptInTheSettingsAndClearedFromPreferences()
        Start()
        OpenCommand(form_, "Network", "GetMAC")
        SetText(form_, "RemoteSystem", "server01")
        OptionItem(form_.LastCommandsListView, "User").Selected = True
        OptionItem(form_.LastCommandsListView, "RemoteSystem").Selected = True
        Assert.Equal("server01", Offered("ser"))
        Assert.Contains("server01", Settings.Default.AutoComplete.Cast(Of String)())
        Click(form_.MenuItem16, Sub() Preferences().ClearAutoCompleteButton.PerformClick(), Sub() Preferences().Button1.PerformClick())
        Assert.Equal("", Offered("ser"))
        Assert.Equal(0, Settings.Default.AutoComplete.Count)
    End Sub

    <Fact>
    Public Sub PreferencesApplyOnOkAndNotOnCancel()
        Start()
        OpenCommand(form_, "Network", "GetMAC")
        SetText(form_, "OutputToFile", "my file.txt")
        Try
            Click(form_.MenuItem16, Sub() Preferences().AutoQuoteCheckBox.Checked = False, Sub() Preferences().AutoCompleteCheckBox.Checked = False, Sub() Preferences().Button1.PerformClick())
            Assert.Equal("Getmac > ""my file.txt""", form_.CommandBox.Text.Trim())
            Assert.True(globalEnableAutocomplete_)
            Click(form_.MenuItem16, Sub() Preferences().AutoQuoteCheckBox.Checked = False, Sub() Preferences().AutoCompleteCheckBox.Checked = False, Sub() Preferences().OKButton.PerformClick())
            Assert.Equal("Getmac > my file.txt", form_.CommandBox.Text.Trim())
            Assert.False(globalEnableAutocomplete_)
        Finally
            globalEnableAutocomplete_ = True
            globalEnableAutoQuotePadding_ = True
        End Try
    End Sub

    <Fact>
    Public Sub RunAsAsksForBothRestartsThePromptAndFallsBackWhenTheStartFails()
        Start()
        Dim login_ As LoginForm1 = Nothing, open_ As New List(Of Boolean), first_ As Integer = Prompt(form_).Id
        Assert.Equal("Please provide a user name|Please provide a password", Click(form_.MenuItem10,
            Sub() login_ = Application.OpenForms.OfType(Of LoginForm1)().Single(),
            Sub() login_.OK.PerformClick(),
            Sub() open_.Add(login_.Visible),
            Sub() login_.UsernameTextBox.Text = "nobody",
            Sub() login_.OK.PerformClick(),
            Sub() open_.Add(login_.Visible),
            Sub() login_.PasswordTextBox.Text = "secret",
            Sub() login_.OK.PerformClick()))
        Assert.Equal({True, True}, open_)
        Assert.Equal("nobody", form_.CurrentUserStatusBox.Text)
        Assert.Equal("nobody", Prompt(form_).StartInfo.UserName)
        Assert.NotEqual(first_, Prompt(form_).Id)
        ' A start that fails (here: no prompt where windir points) gives its message, and the
        ' prompt starts again under the earlier user.
        Dim windir_ As String = Environment.GetEnvironmentVariable("windir")
        Environment.SetEnvironmentVariable("windir", "/nonexistent")
        afterMessage_ = Sub() Environment.SetEnvironmentVariable("windir", windir_)
        Assert.Equal("The username and/or password provided is invalid. Please try again.", Click(form_.MenuItem10,
            Sub() login_.UsernameTextBox.Text = "baduser",
            Sub() login_.PasswordTextBox.Text = "x",
            Sub() login_.OK.PerformClick()))
        Assert.Equal("nobody", form_.CurrentUserStatusBox.Text)
        Assert.Equal("nobody", Prompt(form_).StartInfo.UserName)
        Assert.False(Prompt(form_).HasExited)
    End Sub

    <Fact>
    Public Sub HelpMenuOpensAboutHelpUpdatesAndTheWebsite()
        Start()
        Click(form_.MenuItem3)
        Assert.True(Application.OpenForms.OfType(Of AboutBox1)().Single().Visible)
        Assert.Equal("Application is not ClickOnce deployed", Click(form_.MenuItem17))
        ' Help and the website start the help viewer and the browser from windir and SystemDrive:
        ' here ones that write down what they were asked to open.
        Dim folder_ As String = IO.Path.GetTempPath() & "cx_opened/", opened_ As New List(Of String)
        For Each stub_ As String In {"hh.exe", "Program Files/Internet Explorer/iexplore.exe"}
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(folder_ & stub_))
            IO.File.WriteAllText(folder_ & stub_, "#!/bin/sh" & vbLf & "echo ""$*"" > '" & folder_ & "opened'" & vbLf)
            Process.Start("chmod", "+x '" & folder_ & stub_ & "'").WaitForExit()
        Next
        Environment.SetEnvironmentVariable("windir", folder_)
        Environment.SetEnvironmentVariable("SystemDrive", folder_)
        For Each click_ As Action In {AddressOf form_.HelpSubMenuItem.PerformClick, AddressOf form_.MenuItem13.PerformClick, _
                AddressOf form_.MenuItem19.PerformClick, Sub() Raise(form_.PictureBox1, "OnClick", EventArgs.Empty)}
            IO.File.Delete(folder_ & "opened")
            click_()
            Threading.SpinWait.SpinUntil(Function() IO.File.Exists(folder_ & "opened") AndAlso New IO.FileInfo(folder_ & "opened").Length > 0, 5000)
            opened_.Add(IO.File.ReadAllText(folder_ & "opened").Trim())
        Next
        Assert.Equal({IO.Path.GetFullPath("CX Help.chm"), "http://www.vendor-site.example", "http://www.vendor-site.example/support.aspx", "http://www.vendor-site.example"}, opened_)
    End Sub

    <Fact>
    Public Sub SettingsAreKeptAcrossRuns()
        Start()
        OpenCommand(form_, "Network", "GetMAC")
        SetText(form_, "User", "admin02")
        OptionItem(form_.LastCommandsListView, "Password").Selected = True
        form_.ExecuteCommandButton.PerformClick()
        Click(form_.MenuItem16, Sub() Preferences().AutoQuoteCheckBox.Checked = False, Sub() Preferences().OKButton.PerformClick())
        form_.Height = 520
        Dim executions_ As String = form_.TotalExecutionsStatus.Text
        Assert.NotEqual("0", executions_)
        form_.Close()
        ' The program saves its settings as it ends; the next run reads them.
        Settings.Default.Save()
        Settings.Default.Reload()
        globalEnableAutoQuotePadding_ = True
        Try
            Start()
            Assert.Equal(520, form_.Height)
            Assert.Equal(executions_, form_.TotalExecutionsStatus.Text)
            Assert.False(globalEnableAutoQuotePadding_)
            Assert.Contains("admin02", form_.globalAutocompleteStore_.Cast(Of String)())
            Assert.Contains("admin02", form_.MultiInputText.AutoCompleteCustomSource.Cast(Of String)())
            Assert.False(Settings.Default.FirstLaunch)
        Finally
            globalEnableAutoQuotePadding_ = True
            Settings.Default.Reset()
        End Try
    End Sub

    <Fact>
    Public Sub ExitClosesTheWindowSavesTheSettingsAndEndsThePrompt()
        Start()
        form_.Height = 480
        form_.MenuItem6.PerformClick()
        Assert.True(form_.IsDisposed)
        Assert.Equal(480, Settings.Default.FormHeight)
        Assert.True(Prompt(form_).WaitForExit(5000))
    End Sub

End Class
