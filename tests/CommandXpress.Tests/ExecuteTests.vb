Imports CommandXpress

' Executing a command (job 4), the history (6), editing (8), running a script (11) and the reset
' and prompt buttons (12), then the rules they rest on: the history capture and the SendKeys text.
Public Class ExecuteTests

    ''' <summary>
    ''' CInt throws unless the status text is a plain number, so every count check relies on Form1
    ''' showing the count alone.
    ''' </summary>
    Private Function Runs(ByVal form_ As Form1) As Integer
        Return CInt(form_.TotalExecutionsStatus.Text)
    End Function

    ' The last line that the prompt Form1 started was given (the stand-in prompt's file, named by
    ' its process id).
    Private Function PromptLine(ByVal form_ As Form1) As String
        ' Last() compares only the newest line, so earlier commands sent to the same prompt do not
        ' matter. It throws if the file is empty.
        Return IO.File.ReadAllLines(IO.Path.Combine(IO.Path.GetTempPath(), "cmd-" & Prompt(form_).Id)).Last()
    End Function

    ' Answers the file dialog that File > Execute script/batchfile opens: Open on a script in a
    ' folder of its own, or Cancel with no file named.
    Private Sub RunScript(ByVal form_ As Form1, ByVal button_ As String)
        ' The folder is reused across calls and the script is rewritten each time, so every run
        ' starts from the same file, whose name contains a space.
        Dim folder_ As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "cx-script")).FullName
        IO.File.WriteAllText(IO.Path.Combine(folder_, "job 1.bat"), "echo hi")
        form_.OpenFileDialog1.InitialDirectory = folder_
        If button_ = "Open" Then form_.OpenFileDialog1.FileName = IO.Path.Combine(folder_, "job 1.bat")
        ' The dialog blocks inside MenuItem1's click, so this timer, started beforehand, answers
        ' it. Every 300 ms it searches the last open form for the wanted button, stops itself and
        ' clicks it.
        Dim timer_ As New Timer With {.Interval = 300}
        AddHandler timer_.Tick, Sub()
                                    For Each control_ As Control In Application.OpenForms(Application.OpenForms.Count - 1).Controls
                                        If control_.Text = button_ Then timer_.Stop() : CType(control_, Button).PerformClick() : Exit For
                                    Next
                                End Sub
        timer_.Start()
        ' This returns only once the dialog has closed, so callers can assert straight after the
        ' call.
        form_.MenuItem1.PerformClick()
    End Sub

    <Fact>
    Public Sub ExecuteRunsTheCommandIntoTheHistoryAndTheCount()
        Dim form_ As Form1 = StartForm1()
        Dim runs_ As Integer = Runs(form_)
        ' Enter on the category list runs nothing, so the count stays unchanged.
        Raise(form_.CommandsListView1, "OnKeyUp", New KeyEventArgs(Keys.Enter))
        Assert.Equal(runs_, Runs(form_))
        OpenCommand(form_, "Network", "GetMAC")
        Tick(form_, "VerboseOutput")
        form_.ExecuteCommandButton.PerformClick()
        ' One run reaches four places at once: the top of the history, the prompt's last line, the
        ' status count and the saved TotalExecutions.
        Assert.Equal("Getmac /V", form_.HistoryListView.Items(0).Text.Trim())
        Assert.Equal("Getmac /V", PromptLine(form_))
        Assert.Equal(runs_ + 1, Runs(form_))
        Assert.Equal(runs_ + 1, Global.CommandXpress.My.MySettings.Default.TotalExecutions)
        ' Enter in the command box runs the line again: run two.
        Raise(form_.CommandBox, "OnKeyUp", New KeyEventArgs(Keys.Enter))
        OpenCommand(form_, "Network", "ARP", "Show")
        ' Double-clicking the opened ARP command runs it at once: run three, runs_ + 3, with "Arp
        ' -a" at the top of the history.
        Raise(form_.CommandsListView2, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal("Arp -a", form_.HistoryListView.Items(0).Text.Trim())
        Assert.Equal(runs_ + 3, Runs(form_))
    End Sub

    <Fact>
    Public Sub HistoryRunsAnEntryAgainCopiesItAndClears()
        Dim form_ As Form1 = StartForm1()
        OpenCommand(form_, "Network", "GetMAC")
        form_.ExecuteCommandButton.PerformClick()
        Tick(form_, "VerboseOutput")
        form_.ExecuteCommandButton.PerformClick()
        Dim runs_ As Integer = Runs(form_)
        ' The newest entry sits at index 0, so index 1 is the older, plain "Getmac".
        form_.HistoryListView.Items(1).Selected = True
        Raise(form_.HistoryListView, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal(runs_ + 1, Runs(form_))
        ' Running a history entry again counts a run but adds no row, so the history still holds
        ' two entries.
        Assert.Equal(2, form_.HistoryListView.Items.Count)
        form_.HistoryListView.Focus()
        form_.CopySelectedToolStripMenuItem.PerformClick()
        Assert.Equal("Getmac", Clipboard.GetText().Trim())
        form_.ClearHistoryWindowToolStripMenuItem.PerformClick()
        Assert.Equal(0, form_.HistoryListView.Items.Count)
    End Sub

    ''' <summary>
    ''' Cut, with focus on the options' text box, takes "my host" out of RemoteSystem, so /S drops
    ''' from the line. Paste, followed by the quote marks item, brings it back quoted.
    ''' </summary>
    <Fact>
    Public Sub EditCutsPastesQuotesAndPastesTheCommandToThePrompt()
        Dim form_ As Form1 = StartForm1()
        OpenCommand(form_, "Network", "GetMAC")
        SetText(form_, "RemoteSystem", "my host")
        form_.MultiInputText.Focus()
        form_.CutMenuItem.PerformClick()
        Assert.Equal("Getmac", form_.CommandBox.Text.Trim())
        form_.PasteToolStripButton.PerformClick()
        form_.AutomaticQuoteMarksToolStripMenuItem.PerformClick()
        Assert.Equal("Getmac /S ""my host""", form_.CommandBox.Text.Trim())
        form_.MultiInputText.Focus()
        form_.CopyToolStripMenuItem.PerformClick()
        Assert.Equal("my host", Clipboard.GetText())
        Dim runs_ As Integer = Runs(form_)
        ' Of these two clicks, exactly one run is counted.
        form_.PasteCommandButton.PerformClick()
        form_.AppendPipeMenuItem.PerformClick()
        Assert.Equal(runs_ + 1, Runs(form_))
        form_.CommandBox.Focus()
        ' Select(1, 6) takes six characters from index 1 and copies "Getmac". The command box text
        ' therefore holds one character before the command, which is why other checks trim it.
        form_.CommandBox.Select(1, 6)
        form_.CommandBoxCopyToolStripMenuItem.PerformClick()
        Assert.Equal("Getmac", Clipboard.GetText())
    End Sub

    ''' <summary>
    ''' A script chosen from the File menu is counted as a run but leaves the history empty.
    ''' </summary>
    <Fact>
    Public Sub AScriptChosenFromTheFileMenuRunsOutsideTheHistory()
        Dim form_ As Form1 = StartForm1()
        Dim runs_ As Integer = Runs(form_)
        RunScript(form_, "Open")
        Assert.Equal(runs_ + 1, Runs(form_))
        Assert.Equal(0, form_.HistoryListView.Items.Count)
    End Sub

    <Fact>
    Public Sub ResetAndClearEmptyTheOptionsAndThePromptButtonsRunNothing()
        Dim form_ As Form1 = StartForm1()
        OpenCommand(form_, "Network", "GetMAC")
        Tick(form_, "VerboseOutput")
        SetText(form_, "RemoteSystem", "host1")
        form_.ClearSelected.PerformClick()
        ' Clearing the selected option removes only RemoteSystem's /S host1, while the ticked /V
        ' stays.
        Assert.Equal("Getmac /V", form_.CommandBox.Text.Trim())
        SetText(form_, "RemoteSystem", "host1")
        form_.ClearAllCheckboxesToolStripMenuItem.PerformClick()
        ' Clearing all check boxes removes /V and /S host1 alike.
        Assert.Equal("Getmac", form_.CommandBox.Text.Trim())
        SetText(form_, "RemoteSystem", "host1")
        form_.ResetAllButton.PerformClick()
        Assert.Equal("Getmac", form_.CommandBox.Text.Trim())
        ' Reset All also empties the options' text box.
        Assert.Equal("", form_.MultiInputText.Text)
        Dim runs_ As Integer = Runs(form_)
        form_.StopExecutionButton.PerformClick()
        form_.ClearOutputScreenButton.PerformClick()
        ' Stop and clear output send nothing, so the count is unchanged.
        Assert.Equal(runs_, Runs(form_))
    End Sub

    ' A command is stored once while it repeats, a help run is not stored, and neither a cancelled
    ' script run nor Enter on two history entries, which run nothing, stops the next capture.
    <Fact>
    Public Sub HistoryCapturesEachNewCommandOnce()
        Dim form_ As Form1 = StartForm1()
        OpenCommand(form_, "Network", "GetMAC")
        form_.ExecuteCommandButton.PerformClick()
        form_.ExecuteCommandButton.PerformClick()
        Dim runs_ As Integer = Runs(form_)
        ' Clicking the Help item runs it at once: the run is counted, but it does not enter the
        ' history.
        OptionItem(form_.LastCommandsListView, "Help").Selected = True
        Raise(form_.LastCommandsListView, "OnClick", EventArgs.Empty)
        Assert.Equal(runs_ + 1, Runs(form_))
        Assert.Equal(1, form_.HistoryListView.Items.Count)
        Tick(form_, "VerboseOutput")
        form_.ExecuteCommandButton.PerformClick()
        RunScript(form_, "Cancel")
        form_.HistoryListView.Items(0).Selected = True
        form_.HistoryListView.Items(1).Selected = True
        Raise(form_.HistoryListView, "OnKeyUp", New KeyEventArgs(Keys.Enter))
        ' runs_ + 2 is the help run plus Getmac /V. The cancelled script and Enter on two selected
        ' entries add nothing.
        Assert.Equal(runs_ + 2, Runs(form_))
        OpenCommand(form_, "Network", "ARP", "Show")
        form_.ExecuteCommandButton.PerformClick()
        Assert.Equal("Arp -a", form_.HistoryListView.Items(0).Text.Trim())
    End Sub

    ''' <summary>
    ''' Each of + ^ % ~ ( ) [ ] { } is wrapped in braces, other characters are kept and the outer
    ''' spaces are trimmed. For example, " a++b" becomes "a{+}{+}b". Empty input gives empty output.
    ''' </summary>
    <Fact>
    Public Sub SendKeysTextBracesEachKeyCommandCharacter()
        Dim form_ As Form1 = StartForm1()
        Assert.Equal("a{+}{+}b{^}{%}{~}{(}c{)}{[}{]}{{}{}} /x", form_.ProcessTextForSendKeys(" a++b^%~(c)[]{} /x "))
        Assert.Equal("", form_.ProcessTextForSendKeys(""))
    End Sub

End Class
