' Sets up and tears down the main form. On Load it registers the command list views, the history
' view and their group boxes in shared arrays, fills the two-choice option tables and the help
' item, builds the category trees, and starts a cmd.exe child process through RunPrompt. The first
' Activated event restores the autocomplete list and saved settings from My.Settings; Closing
' writes them back and kills the child process. Resize events pause list view repainting during a
' drag, and ResizeControls spreads width changes across the input controls. Option Compare Text
' makes string comparisons written in this file ignore case.
Option Compare Text

Imports System.IO
Imports System.Security
Imports System.Deployment.Application

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' To store the collection of idents as an auto-complete source.

    Private Sub Form1_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged

        ' Fires on every client-size change, including maximize and restore, unlike
        ' ResizeBegin/ResizeEnd, which only bracket a user drag.
        SetSpecialKeysStatus()
        ResizeControls()
    End Sub

    Private Sub Form1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Static keeps the flag across calls, so the block below runs on the first activation
        ' only, although Activated fires each time the form regains focus.
        Static firstCalL As Boolean = True

        If My.Settings.FirstLaunch = True Then
            My.Settings("AutoComplete") = New AutoCompleteStringCollection
            Dim strTarget2 As String = Environment.GetEnvironmentVariable("systemdrive") + "Documents and Settings\sampleuser\Start Menu\Programs\Ralsato Technologies\CommandXpress.appref-ms"
            Dim strShortcut As String = "Commandxpress.lnk"
            My.Settings.FirstLaunch = False
        End If

        If firstCalL = True Then
            firstCalL = False
            Try
                ' Errors are swallowed, so a missing or unreadable setting leaves autocomplete
                ' empty instead of stopping startup.
                globalAutocompleteStore_ = My.Settings("AutoComplete")
                MultiInputText.AutoCompleteCustomSource = globalAutocompleteStore_
            Catch ex As Exception
            End Try

            ' Taken on the first activation, after Load has already called ResizeControls; CShort
            ' holds it to the Int16 range.
            globalInitialInputTextBoxWidth_ = CShort(MultiInputText.Width)
            Try
                LoadConfig()
            Catch ex As Exception
            End Try

            Try
                ' Calling Activate inside the Activated handler cannot repeat this block, because
                ' firstCalL is already False.
                Activate()
            Catch ex As Exception
            End Try
        End If
        ' Runs on every activation, not only the first.
        SetSpecialKeysStatus()
    End Sub

    Private Sub Form1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        PassFocus()
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Item is sized 0 to 8 and GroupBox 0 to 7, and slot 0 of each stays empty. Count is 7
        ' because only the seven command views have group boxes; the history view in Item(8) has
        ' none.
        ReDim globalListviewArray_.Item(8)
        ReDim globalListviewArray_.GroupBox(7)
        globalListviewArray_.Count = 7

        globalListviewArray_.Item(1).Listview_ = CommandsListView1
        globalListviewArray_.Item(2).Listview_ = CommandsListView2
        globalListviewArray_.Item(3).Listview_ = CommandsListView3
        globalListviewArray_.Item(4).Listview_ = CommandsListView4
        globalListviewArray_.Item(5).Listview_ = CommandsListView5
        globalListviewArray_.Item(6).Listview_ = CommandsListView6
        globalListviewArray_.Item(7).Listview_ = LastCommandsListView
        globalListviewArray_.Item(8).Listview_ = HistoryListView

        globalListviewArray_.GroupBox(1) = CommandsListView1GroupBox
        globalListviewArray_.GroupBox(2) = CommandsListView2GroupBox
        globalListviewArray_.GroupBox(3) = CommandsListView3GroupBox
        globalListviewArray_.GroupBox(4) = CommandsListView4GroupBox
        globalListviewArray_.GroupBox(5) = CommandsListView5GroupBox
        globalListviewArray_.GroupBox(6) = CommandsListView6GroupBox
        globalListviewArray_.GroupBox(7) = LastCommandsListViewGroupBox

        ' Count is 12, while the ReDim gives slots 0 to 12.
        MyListviewItemStruct.SharedItems.Count = 12
        ReDim MyListviewItemStruct.SharedItems.Item(12)

        ' Each two-choice table holds slots 0 and 1. NameText is the label shown, and Switch is
        ' the lower-case token paired with it.
        ReDim structures.yesNoCombo_.Item(1)
        structures.yesNoCombo_.Count = 2
        structures.yesNoCombo_.Item(0).NameText = "Yes"
        structures.yesNoCombo_.Item(0).Switch = "yes"
        structures.yesNoCombo_.Item(1).NameText = "No"
        structures.yesNoCombo_.Item(1).Switch = "no"

        ReDim structures.onOffCombo_.Item(1)
        structures.onOffCombo_.Count = 2
        structures.onOffCombo_.Item(0).NameText = "On"
        structures.onOffCombo_.Item(0).Switch = "on"
        structures.onOffCombo_.Item(1).NameText = "Off"
        structures.onOffCombo_.Item(1).Switch = "off"

        ReDim structures.enableDisableCombo_.Item(1)
        structures.enableDisableCombo_.Count = 2
        structures.enableDisableCombo_.Item(0).NameText = "Enable"
        structures.enableDisableCombo_.Item(0).Switch = "enable"
        structures.enableDisableCombo_.Item(1).NameText = "Disable"
        structures.enableDisableCombo_.Item(1).Switch = "disable"

        ReDim structures.enabledDisabledCombo_.Item(1)
        structures.enabledDisabledCombo_.Count = 2
        structures.enabledDisabledCombo_.Item(0).NameText = "Enabled"
        structures.enabledDisabledCombo_.Item(0).Switch = "enabled"
        structures.enabledDisabledCombo_.Item(1).NameText = "Disabled"
        structures.enabledDisabledCombo_.Item(1).Switch = "disabled"

        ' The shared help item carries the "/?" switch, needs no input control, and runs on
        ' double-click.
        structures.helpIteM1_.Switch = "/?"
        structures.helpIteM1_.ExecuteOnDBLClick = True
        structures.helpIteM1_.InputControlType = InputControlTypeEnum.None
        structures.helpIteM1_.NameText = "Help"
        structures.helpIteM1_.IsHelpItem = True


        ' Branch gets globalHistoryLevels_ + 1 entries, each with Level slots 0 to 7.
        ReDim globalHistoryTree_.Branch(globalHistoryLevels_)
        Dim i As Integer
        For i = 0 To globalHistoryLevels_
            ' Each history branch gets Level slots 0 to 7.
            ReDim globalHistoryTree_.Branch(i).Level(7)
        Next

        InitializeADCommandsListvieTreE_Items()

        InitializeNetCommandsListvieTreE_Items()

        InitializeDiskMgmtVirtualListviewTree_Items()

        InitializeSecurityMgmtVirtualListviewTree_Items()

        InitializeSysMgmtToolsVirtualListviewTree_Items()

        InitializeInternetMgmtToolsVirtualListviewTree_Items()

        InitializeProcessAndServicesVirtualListviewTree_Items()

        ReDim currentMyListviewItemTree_(7)

        currentMyListviewItemTree_(0) = ADCommandsVirtualListviewTree_
        currentMyListviewItemTree_(2) = NetCommandsVirtualListviewTree_
        currentMyListviewItemTree_(3) = DiskMgmtVirtualListviewTree_
        currentMyListviewItemTree_(4) = SecurityMgmtVirtualListviewTree_
        currentMyListviewItemTree_(5) = SysMgmtToolsVirtualListviewTree_
        currentMyListviewItemTree_(6) = InternetMgmtToolsVirtualListviewTree_
        currentMyListviewItemTree_(7) = ProcessAndServicesVirtualListviewTree_

        ' -1 marks "nothing selected" for command views 1 to 7. Previous and current selections
        ' start out equal.
        globalCommandsListviewCurrentlySelected_(1) = -1
        globalCommandsListviewCurrentlySelected_(2) = -1
        globalCommandsListviewCurrentlySelected_(3) = -1
        globalCommandsListviewCurrentlySelected_(4) = -1
        globalCommandsListviewCurrentlySelected_(5) = -1
        globalCommandsListviewCurrentlySelected_(6) = -1
        globalCommandsListviewCurrentlySelected_(7) = -1

        globalCommandsListviewPreviouslySelected_(1) = -1
        globalCommandsListviewPreviouslySelected_(2) = -1
        globalCommandsListviewPreviouslySelected_(3) = -1
        globalCommandsListviewPreviouslySelected_(4) = -1
        globalCommandsListviewPreviouslySelected_(5) = -1
        globalCommandsListviewPreviouslySelected_(6) = -1
        globalCommandsListviewPreviouslySelected_(7) = -1

        ' The interactive Windows user is the default prompt user. RunPrompt replaces it when
        ' credentials come from the login form.
        globalPromptWindowUser_ = My.User.Name

        TotalExecutionsStatus.Text = My.Settings.TotalExecutions.ToString()

        ResizeControls()

        ' Starts the shell before the history list is sized.
        RunPrompt()

        ResizeHistoryListBox()

    End Sub

    Public Overloads Function RunPrompt() As Int16

        ' Static flag that is True only on the first call. The first call gives StartInfo a fresh
        ' SecureString, so Password.Copy below never reads Nothing.
        Static initialize As Boolean = True
        Dim SecurePwd As SecureString = New SecureString()
        Dim savedUser As String = ""

        If initialize = True Then
            process_.StartInfo.Password = New SecureString
        End If

        ' After a login, the current user and a copy of the current password are kept for rollback
        ' before the new credentials are applied.
        If globalCallFromLoginForm_ = True Then
            savedUser = process_.StartInfo.UserName
            SecurePwd = process_.StartInfo.Password.Copy
            process_.StartInfo.UserName = globalPromptWindowUser_
            ' Copy, so clearing StartInfo.Password does not wipe the password held in
            ' globalPromptWindowPassword_.
            process_.StartInfo.Password = globalPromptWindowPassword_.Copy
        End If

        Try
            ' On later calls the running shell is killed before one is started under the new
            ' account. AndAlso keeps HasExited from being read before the first Start.
            If initialize = False AndAlso (globalCallFromLoginForm_ = True And process_.HasExited = False) Then
                process_.Kill()
            End If
            InitializeProcessParameters()
            ' Start throws when Windows rejects the account. UseShellExecute is False, so
            ' StartInfo.UserName and Password take effect.
            process_.Start()

        Catch ex As Exception
            MsgBox("The username and/or password provided is invalid. Please try again.", , "Invalid Credentials")
            ' An empty saved password means there were no earlier credentials to roll back to, so
            ' the shell falls back to the interactive user. Example: switching from user A, who
            ' has a password, to a bad user B restores A and restarts as A.
            If SecurePwd.Length = 0 Then
                process_.StartInfo.UserName = ""
                process_.StartInfo.Password.Clear()
                globalPromptWindowUser_ = My.User.Name
            Else
                process_.StartInfo.UserName = savedUser
                process_.StartInfo.Password = SecurePwd
                globalPromptWindowUser_ = savedUser
            End If
            InitializeProcessParameters()

            ' This retry is outside any Try.
            process_.Start()
        End Try

        CurrentUserStatusBox.Text = globalPromptWindowUser_
        Dim u As Integer
        Dim Id As Integer
        ' Polls process_.Id up to 2000 times and stops at the first read that does not throw. The
        ' Id read is not used afterwards.
        For u = 1 To 2000
            Try
                Id = process_.Id
            Catch ex As Exception
                Continue For
            End Try
            Exit For
        Next
        ' From now on, calls may kill and restart the existing shell.
        initialize = False

    End Function

    Public Overloads Function InitializeProcessParameters() As Int16

        ' Builds the path %windir%\system32\cmd.exe and starts the shell in the root of the system
        ' drive. /T is cmd's console colour switch.
        Dim path As String = Environment.GetEnvironmentVariable("windir")
        process_.StartInfo.Arguments = "/T:17"
        process_.StartInfo.UseShellExecute = False
        process_.StartInfo.WorkingDirectory = Environment.GetEnvironmentVariable("systemdrive") & "\"
        process_.StartInfo.FileName = path & "\system32\cmd.exe"
        process_.StartInfo.WindowStyle = ProcessWindowStyle.Normal
    End Function

    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' Settings are saved before the shell is killed, so saving does not depend on the shell
        ' still running.
        SaveConfig()
        If process_.HasExited = False Then
            process_.Kill()

        End If

    End Sub

    Private Sub Form1_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin
        Dim k As Integer
        ' Every BeginUpdate here is matched by an EndUpdate in ResizeBegin's partner handler
        ' below, covering Item(1) to Item(8), history included. This holds back list repaints
        ' while the user drags the border.
        For k = 1 To 8
            globalListviewArray_.Item(k).Listview_.BeginUpdate()

        Next
    End Sub

    Private Sub Form1_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        Dim k As Integer
        For k = 1 To 8
            globalListviewArray_.Item(k).Listview_.EndUpdate()

        Next
    End Sub

    Public Function ResizeHistoryListBox() As Boolean

        ' Gives the history view the height left over after the toolbar, the group box row, the
        ' command box and the status strip; the -1 inside the brackets adds one pixel. Example:
        ' 600 - (25 + 200 + 100 + 22 - 1) = 254.
        HistoryListView.Height = ClientRectangle.Height - (ToolStripPanel1.Height + CommandsListView1GroupBox.Height + CommandBox.Height + StatusStrip1.Height - 1)
        ListviewPanel.Height = ClientRectangle.Height

    End Function

    Public Overloads Function ResizeControls() As Integer

        ' Does nothing while the form is not yet created, or while it is maximized or minimized.
        If Me.Created = True Then
            If WindowState = FormWindowState.Normal Then
                Static initializE As Boolean = False
                ' Static, so it is set once to the width at the first Normal-state call, then
                ' updated after each adjustment.
                Static expandedInitialWidth_ As Integer = ClientRectangle.Width

                Dim i As Integer
                Dim FormIncrement_ As Integer
                FormIncrement_ = ClientRectangle.Width - 2

                ' This branch subtracts group boxes 1 to 6 and then 7 from the client width minus
                ' 2, and gives the leftover to the last-commands column. Example: 1000 - 2 - (6 ×
                ' 130 + 150) = 68 pixels added.
                If initializE = True Then
                    For i = 1 To globalListviewArray_.Count - 1
                        FormIncrement_ = FormIncrement_ - globalListviewArray_.GroupBox(i).Width
                    Next
                    'last command listview
                    FormIncrement_ = FormIncrement_ - globalListviewArray_.GroupBox(7).Width
                    globalListviewArray_.GroupBox(7).Width = globalListviewArray_.GroupBox(7).Width + FormIncrement_
                    LastCommandsListView.Width = LastCommandsListView.Width + FormIncrement_

                    'MultiInputText
                    MultiInputText.Width = MultiInputText.Width + FormIncrement_
                    MultiInputTextGroupBox.Width = MultiInputTextGroupBox.Width + FormIncrement_
                    'dataGridComboBox1
                    DataGridComboBox1.Width = DataGridComboBox1.Width + FormIncrement_
                    DataGridComboBox1GroupBox.Width = DataGridComboBox1GroupBox.Width + FormIncrement_

                    InputCheckGroupBox.Width = InputCheckGroupBox.Width + FormIncrement_
                    BrowseButton.Left = BrowseButton.Left + FormIncrement_

                    initializE = False
                Else
                    ' Applies the change in width since the last recorded width: the controls
                    ' widen and BrowseButton moves right. Example: 800 to 900 adds 100 to each
                    ' width and moves Browse 100 right. After a restore from maximized the width
                    ' matches the recorded one, so nothing changes.
                    If expandedInitialWidth_ <> ClientRectangle.Width Then
                        FormIncrement_ = ClientRectangle.Width - expandedInitialWidth_

                        'last command listview
                        globalListviewArray_.GroupBox(7).Width = globalListviewArray_.GroupBox(7).Width + FormIncrement_
                        LastCommandsListView.Width = LastCommandsListView.Width + FormIncrement_
                        'MultiInputText
                        MultiInputText.Width = MultiInputText.Width + FormIncrement_
                        MultiInputTextGroupBox.Width = MultiInputTextGroupBox.Width + FormIncrement_
                        'dataGridComboBox1
                        DataGridComboBox1.Width = DataGridComboBox1.Width + FormIncrement_
                        DataGridComboBox1GroupBox.Width = DataGridComboBox1GroupBox.Width + FormIncrement_

                        InputCheckGroupBox.Width = InputCheckGroupBox.Width + FormIncrement_
                        BrowseButton.Left = BrowseButton.Left + FormIncrement_
                        expandedInitialWidth_ = ClientRectangle.Width
                    End If
                End If

                ' The command box and the history view always span the full client width,
                ' whichever branch ran.
                CommandBox.Width = ClientRectangle.Width
                HistoryListView.Width = ClientRectangle.Width

            End If
        End If

    End Function

    Public Function LoadConfig() As Boolean

        globalEnableAutocomplete_ = My.Settings.AutoCompleteEnabled
        globalEnableAutoQuotePadding_ = My.Settings.AutoQuotePadding
        ' Only the height is restored. Width and position come from the designer.
        Me.Height = My.Settings.FormHeight

    End Function

    Public Function SaveConfig() As Boolean

        My.Settings.AutoCompleteEnabled = globalEnableAutocomplete_
        My.Settings.AutoQuotePadding = globalEnableAutoQuotePadding_
        ' When the window is maximized or minimized, RestoreBounds supplies the normal-state
        ' height, so the next launch opens at the normal size.
        If WindowState = FormWindowState.Normal Then
            My.Settings.FormHeight = Me.Height
        Else
            My.Settings.FormHeight = Me.RestoreBounds.Height
        End If

    End Function

    Public Function ProcessLastListviewItemsColors(ByVal lastcommandslistview As ListView, ByVal supplementaryData_ As ListviewItemSupplementaryDataStructArray) As Boolean

        Dim x As Integer

        If globalEnableExecutionTracing_ Then
            ExecutionTracingTextBox.Text = ExecutionTracingTextBox.Text & " ProcessLastListviewItemsColors" + vbCrLf
        End If


        ' An empty list gives an upper bound of -1, so the loop is skipped.
        For x = 0 To CShort(lastcommandslistview.Items.Count - 1)

            ' Row x is refreshed and then matched to branch item x. This assumes list rows and
            ' branch items share indexes.
            ProcessSharedItems(x, False)
            ' An item counts as set if it has text, checkbox text or combo text, or is checked.
            ' Read-only items with a value get the read-only colours.
            If Len(globalCurrentMyListviewItemsBranch_.Item(x).TextValue) > 0 Or Len(globalCurrentMyListviewItemsBranch_.Item(x).CheckboxAndTextboxValue) > 0 Or globalCurrentMyListviewItemsBranch_.Item(x).IsChecked = True Or Len(globalCurrentMyListviewItemsBranch_.Item(x).TextAndComboTextValue) > 0 Then
                If globalCurrentMyListviewItemsBranch_.Item(x).IsReadOnly = False Then

                    ' A non-empty global background overrides the item's own PermanentBgColor.
                    If Not globalSetItemBackgroundColor_ = Color.Empty Then
                        lastcommandslistview.Items(x).BackColor = globalSetItemBackgroundColor_
                    Else
                        lastcommandslistview.Items(x).BackColor = globalCurrentMyListviewItemsBranch_.Item(x).PermanentBgColor
                    End If
                    lastcommandslistview.Items(x).ForeColor = globalSetItemForegroundColor_

                Else


                    lastcommandslistview.Items(x).BackColor = globalReadOnlyItemBackgroundColor_
                    lastcommandslistview.Items(x).ForeColor = globalReadOnlyItemForegroundColor_


                End If

            Else
                ' Items with no value keep their permanent colour, or white if none is set, always
                ' with black text.
                If Not globalCurrentMyListviewItemsBranch_.Item(x).PermanentBgColor.IsEmpty Then
                    lastcommandslistview.Items(x).BackColor = globalCurrentMyListviewItemsBranch_.Item(x).PermanentBgColor

                    lastcommandslistview.Items(x).ForeColor = Color.Black
                Else
                    lastcommandslistview.Items(x).BackColor = Color.White
                    lastcommandslistview.Items(x).ForeColor = Color.Black
                End If
            End If

        Next
        ' The selected row is painted after the loop, so the selection colours override every rule
        ' above; -1 means no selection.
        If globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem >= 0 Then

            Dim selecteditem As System.Windows.Forms.ListViewItem

            selecteditem = lastcommandslistview.Items(globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem)
            selecteditem.BackColor = globalSelectionBackgroundColor_
            selecteditem.ForeColor = globalSelectionForegroundColor_

        End If

    End Function

    Public Overloads Function CaptureAutocomplete() As Integer

        ' Keeps the store in most-recent-first order. New trimmed text is added at index 0 only
        ' when the untrimmed text is longer than one character and the box is visible.
        If globalEnableAutocomplete_ Then
            If Len(MultiInputText.Text) > 1 And MultiInputText.Visible = True And globalAutocompleteStore_.Contains(Trim(MultiInputText.Text)) = False Then


                globalAutocompleteStore_.Insert(0, Trim(MultiInputText.Text))

            ElseIf globalAutocompleteStore_.Contains(Trim(MultiInputText.Text)) = True And globalAutocompleteStore_.IndexOf(Trim(MultiInputText.Text)) <> 0 Then
                globalAutocompleteStore_.Remove(Trim(MultiInputText.Text))

                globalAutocompleteStore_.Insert(0, Trim(MultiInputText.Text))

            End If
        End If
    End Function

End Class
