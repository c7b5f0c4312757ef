Option Compare Text

Imports System.IO
Imports System.Security
Imports System.Deployment.Application

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' To store the collection of idents as an auto-complete source.

    Private Sub Form1_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged

        SetSpecialKeysStatus()
        ResizeControls()
    End Sub

    Private Sub Form1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Static, so the one-time setup below runs on the first activation only, not on every
        ' return to the window.
        Static firstCalL As Boolean = True

        ' Runs once, because the flag is cleared here. It starts the autocomplete store as an
        ' empty collection.
        If My.Settings.FirstLaunch = True Then
            My.Settings("AutoComplete") = New AutoCompleteStringCollection
            Dim strTarget2 As String = Environment.GetEnvironmentVariable("systemdrive") + "Documents and Settings\sampleuser\Start Menu\Programs\Ralsato Technologies\CommandXpress.appref-ms"
            Dim strShortcut As String = "Commandxpress.lnk"
            My.Settings.FirstLaunch = False
        End If

        If firstCalL = True Then
            firstCalL = False
            Try
                globalAutocompleteStorE_ = My.Settings("AutoComplete")
                MultiInputText.AutoCompleteCustomSource = globalAutocompleteStorE_
            Catch ex As Exception
            End Try

            ' CShort throws if the width is above 32767.
            globalInitialInputTextBoxWidtH_ = CShort(MultiInputText.Width)
            Try
                ' Errors while loading settings are ignored, so the current values stay.
                LoadConfig()
            Catch ex As Exception
            End Try

            Try
                Activate()
            Catch ex As Exception
            End Try
        End If
        SetSpecialKeysStatus()
    End Sub

    Private Sub Form1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        PassFocus()
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Index 0 is left empty. Item has slots 1 to 8 for all eight listviews, GroupBox has slots
        ' 1 to 7, and Count is the number of group boxes.
        ReDim globalListviewArraY_.Item(8)
        ReDim globalListviewArraY_.GroupBox(7)
        globalListviewArraY_.Count = 7

        globalListviewArraY_.Item(1).Listview_ = CommandsListView1
        globalListviewArraY_.Item(2).Listview_ = CommandsListView2
        globalListviewArraY_.Item(3).Listview_ = CommandsListView3
        globalListviewArraY_.Item(4).Listview_ = CommandsListView4
        globalListviewArraY_.Item(5).Listview_ = CommandsListView5
        globalListviewArraY_.Item(6).Listview_ = CommandsListView6
        globalListviewArraY_.Item(7).Listview_ = LastCommandsListView
        ' The history listview has no group box, so GroupBox stops at 7 while Item goes to 8.
        globalListviewArraY_.Item(8).Listview_ = HistoryListView

        globalListviewArraY_.GroupBox(1) = CommandsListView1GroupBox
        globalListviewArraY_.GroupBox(2) = CommandsListView2GroupBox
        globalListviewArraY_.GroupBox(3) = CommandsListView3GroupBox
        globalListviewArraY_.GroupBox(4) = CommandsListView4GroupBox
        globalListviewArraY_.GroupBox(5) = CommandsListView5GroupBox
        globalListviewArraY_.GroupBox(6) = CommandsListView6GroupBox
        globalListviewArraY_.GroupBox(7) = LastCommandsListViewGroupBox

        MyListviewItemStruct.SharedItems.Count = 12
        ' ReDim to 12 gives 13 elements, 0 to 12.
        ReDim MyListviewItemStruct.SharedItems.Item(12)

        ' ReDim to 1 gives two elements, 0 and 1, matching Count = 2. NameText is shown to the
        ' user and Switch holds the lowercase option text.
        ReDim structures.yesNoCombO_.Item(1)
        structures.yesNoCombO_.Count = 2
        structures.yesNoCombO_.Item(0).NameText = "Yes"
        structures.yesNoCombO_.Item(0).Switch = "yes"
        structures.yesNoCombO_.Item(1).NameText = "No"
        structures.yesNoCombO_.Item(1).Switch = "no"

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

        ' The help item runs on double-click and needs no input control.
        structures.helpIteM1_.Switch = "/?"
        structures.helpIteM1_.ExecuteOnDBLClick = True
        structures.helpIteM1_.InputControlType = InputControlTypeEnum.None
        structures.helpIteM1_.NameText = "Help"
        structures.helpIteM1_.IsHelpItem = True


        ' Branch gets globalHistoryLevelS_ + 1 entries, each with Level slots 0 to 7.
        ReDim globalHistoryTreE_.Branch(globalHistoryLevelS_)
        Dim i As Integer
        For i = 0 To globalHistoryLevelS_
            ReDim globalHistoryTreE_.Branch(i).Level(7)
        Next

        InitializeADCommandsListvieTreE_Items()

        InitializeNetCommandsListvieTreE_Items()

        InitializeDiskMgmtVirtualListviewTrEE_Items()

        InitializeSecurityMgmtVirtualListviewTrEE_Items()

        InitializeSysMgmtToolsVirtualListviewTrEE_Items()

        InitializeInternetMgmtToolsVirtualListviewTrEE_Items()

        InitializeProcessAndServicesVirtualListviewTrEE_Items()

        ReDim currentMyListviewItemTreE_(7)

        currentMyListviewItemTreE_(0) = ADCommandsVirtualListviewTrEE_
        currentMyListviewItemTreE_(2) = NetCommandsVirtualListviewTrEE_
        currentMyListviewItemTreE_(3) = DiskMgmtVirtualListviewTrEE_
        currentMyListviewItemTreE_(4) = SecurityMgmtVirtualListviewTrEE_
        currentMyListviewItemTreE_(5) = SysMgmtToolsVirtualListviewTrEE_
        currentMyListviewItemTreE_(6) = InternetMgmtToolsVirtualListviewTrEE_
        currentMyListviewItemTreE_(7) = ProcessAndServicesVirtualListviewTrEE_

        ' -1 marks a listview with no selected item.
        globalCommandsListviewCurrentlySelecteD_(1) = -1
        globalCommandsListviewCurrentlySelecteD_(2) = -1
        globalCommandsListviewCurrentlySelecteD_(3) = -1
        globalCommandsListviewCurrentlySelecteD_(4) = -1
        globalCommandsListviewCurrentlySelecteD_(5) = -1
        globalCommandsListviewCurrentlySelecteD_(6) = -1
        globalCommandsListviewCurrentlySelecteD_(7) = -1

        globalCommandsListviewPreviouslySelecteD_(1) = -1
        globalCommandsListviewPreviouslySelecteD_(2) = -1
        globalCommandsListviewPreviouslySelecteD_(3) = -1
        globalCommandsListviewPreviouslySelecteD_(4) = -1
        globalCommandsListviewPreviouslySelecteD_(5) = -1
        globalCommandsListviewPreviouslySelecteD_(6) = -1
        globalCommandsListviewPreviouslySelecteD_(7) = -1

        ' Until other credentials are given, the prompt is shown as running under the current
        ' Windows user.
        globalPromptWindowUseR_ = My.User.Name

        TotalExecutionsStatus.Text = My.Settings.TotalExecutions.ToString()

        ResizeControls()

        ' Start the command prompt as soon as the form loads.
        RunPrompt()

        ResizeHistoryListBox()

    End Sub

    Public Overloads Function RunPrompt() As Int16

        Static initialize As Boolean = True
        Dim SecurePwd As SecureString = New SecureString()
        Dim savedUser As String = ""

        If initialize = True Then
            ' Give StartInfo a password object on the first call, so the Copy and Clear calls
            ' below always have one to work on.
            procesS_.StartInfo.Password = New SecureString
        End If

        ' Keep the credentials now in StartInfo so a failed start can put them back.
        If globalCallFromLoginForM_ = True Then
            savedUser = procesS_.StartInfo.UserName
            ' Copy, so later changes to StartInfo.Password do not alter the saved value.
            SecurePwd = procesS_.StartInfo.Password.Copy
            procesS_.StartInfo.UserName = globalPromptWindowUseR_
            ' Copy, so clearing StartInfo.Password does not wipe the password held in
            ' globalPromptWindowPassworD_.
            procesS_.StartInfo.Password = globalPromptWindowPassworD_.Copy
        End If

        Try
            ' Kill the running prompt only when new credentials come from the login form. The
            ' first call skips this, because HasExited throws before any process has been started.
            If initialize = False AndAlso (globalCallFromLoginForM_ = True And procesS_.HasExited = False) Then
                procesS_.Kill()
            End If
            InitializeProcessParameters()
            procesS_.Start()

        Catch ex As Exception
            MsgBox("The username and/or password provided is invalid. Please try again.", , "Invalid Credentials")
            ' An empty saved password means there are no earlier credentials to restore, so fall
            ' back to a blank user name, which starts cmd as the current user.
            If SecurePwd.Length = 0 Then
                procesS_.StartInfo.UserName = ""
                procesS_.StartInfo.Password.Clear()
                globalPromptWindowUseR_ = My.User.Name
            Else
                procesS_.StartInfo.UserName = savedUser
                procesS_.StartInfo.Password = SecurePwd
                globalPromptWindowUseR_ = savedUser
            End If
            InitializeProcessParameters()

            ' This retry is outside the Try, so a second failure reaches the caller.
            procesS_.Start()
        End Try

        CurrentUserStatusBox.Text = globalPromptWindowUseR_
        Dim u As Integer
        Dim Id As Integer
        ' Retry reading Id up to 2000 times, leaving the loop at the first read that does not
        ' throw.
        For u = 1 To 2000
            Try
                Id = procesS_.Id
            Catch ex As Exception
                Continue For
            End Try
            Exit For
        Next
        initialize = False

    End Function

    Public Overloads Function InitializeProcessParameters() As Int16

        Dim path As String = Environment.GetEnvironmentVariable("windir")
        procesS_.StartInfo.Arguments = "/T:17"
        ' Must stay False; Process.Start uses UserName and Password only without the shell.
        procesS_.StartInfo.UseShellExecute = False
        ' systemdrive has no trailing backslash, so "C:" becomes "C:\".
        procesS_.StartInfo.WorkingDirectory = Environment.GetEnvironmentVariable("systemdrive") & "\"
        ' With windir "C:\Windows" this gives "C:\Windows\system32\cmd.exe".
        procesS_.StartInfo.FileName = path & "\system32\cmd.exe"
        procesS_.StartInfo.WindowStyle = ProcessWindowStyle.Normal
    End Function

    ''' <summary>
    ''' Settings are saved before the prompt is closed, so they are kept even if Kill throws.
    ''' </summary>
    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        SaveConfig()
        If procesS_.HasExited = False Then
            ' Stop cmd so it does not outlive the form.
            procesS_.Kill()

        End If

    End Sub

    ''' <summary>
    ''' Every BeginUpdate here needs the matching EndUpdate in ResizeEnd. The loop covers slots 1 to
    ''' 8, the ones filled in Form1_Load.
    ''' </summary>
    Private Sub Form1_ResizeBegin(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeBegin
        Dim k As Integer
        For k = 1 To 8
            globalListviewArraY_.Item(k).Listview_.BeginUpdate()

        Next
    End Sub

    Private Sub Form1_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        Dim k As Integer
        For k = 1 To 8
            globalListviewArraY_.Item(k).Listview_.EndUpdate()

        Next
    End Sub

    Public Function ResizeHistoryListBox() As Boolean

        ' The history list takes the height left after the tool panel, the first group box, the
        ' command box and the status strip, plus one pixel. With a client height of 600 and those
        ' heights at 25, 200, 40 and 22, it gets 600 - 286 = 314.
        HistoryListView.Height = ClientRectangle.Height - (ToolStripPanel1.Height + CommandsListView1GroupBox.Height + CommandBox.Height + StatusStrip1.Height - 1)
        ListviewPanel.Height = ClientRectangle.Height

    End Function

    Public Overloads Function ResizeControls() As Integer

        ' Layout runs only once the form exists and is in Normal state; maximized and minimized
        ' sizes are skipped.
        If Me.Created = True Then
            If WindowState = FormWindowState.Normal Then
                Static initializE As Boolean = False
                ' Static, set to the width at the first call, and afterwards the last width
                ' handled.
                Static expandedInitialWidtH_ As Integer = ClientRectangle.Width

                Dim i As Integer
                Dim FormIncrement_ As Integer
                FormIncrement_ = ClientRectangle.Width - 2

                If initializE = True Then
                    For i = 1 To globalListviewArraY_.Count - 1
                        FormIncrement_ = FormIncrement_ - globalListviewArraY_.GroupBox(i).Width
                    Next
                    'last command listview
                    FormIncrement_ = FormIncrement_ - globalListviewArraY_.GroupBox(7).Width
                    globalListviewArraY_.GroupBox(7).Width = globalListviewArraY_.GroupBox(7).Width + FormIncrement_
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
                    If expandedInitialWidtH_ <> ClientRectangle.Width Then
                        ' If the last width was 800 and it is now 900, each stretchable control
                        ' grows by 100 and BrowseButton moves 100 to the right.
                        FormIncrement_ = ClientRectangle.Width - expandedInitialWidtH_

                        'last command listview
                        globalListviewArraY_.GroupBox(7).Width = globalListviewArraY_.GroupBox(7).Width + FormIncrement_
                        LastCommandsListView.Width = LastCommandsListView.Width + FormIncrement_
                        'MultiInputText
                        MultiInputText.Width = MultiInputText.Width + FormIncrement_
                        MultiInputTextGroupBox.Width = MultiInputTextGroupBox.Width + FormIncrement_
                        'dataGridComboBox1
                        DataGridComboBox1.Width = DataGridComboBox1.Width + FormIncrement_
                        DataGridComboBox1GroupBox.Width = DataGridComboBox1GroupBox.Width + FormIncrement_

                        InputCheckGroupBox.Width = InputCheckGroupBox.Width + FormIncrement_
                        BrowseButton.Left = BrowseButton.Left + FormIncrement_
                        ' Store the width just handled, so the next resize adds only the new
                        ' difference.
                        expandedInitialWidtH_ = ClientRectangle.Width
                    End If
                End If

                ' These two always take the full client width, not a difference.
                CommandBox.Width = ClientRectangle.Width
                HistoryListView.Width = ClientRectangle.Width

            End If
        End If

    End Function

    Public Function LoadConfig() As Boolean

        globalEnableAutocompletE_ = My.Settings.AutoCompleteEnabled
        globalEnableAutoQuotePaddinG_ = My.Settings.AutoQuotePadding
        ' Only the height is saved and restored, not the width.
        Me.Height = My.Settings.FormHeight

    End Function

    Public Function SaveConfig() As Boolean

        My.Settings.AutoCompleteEnabled = globalEnableAutocompletE_
        My.Settings.AutoQuotePadding = globalEnableAutoQuotePaddinG_
        If WindowState = FormWindowState.Normal Then
            My.Settings.FormHeight = Me.Height
        Else
            My.Settings.FormHeight = Me.RestoreBounds.Height
        End If

    End Function

    ''' <summary>
    ''' Coloring rule: an item that has a value and is not read-only gets the set colors, with the
    ''' global background used unless it is Color.Empty. A read-only item with a value gets the
    ''' read-only colors. The selected item is colored last, so its colors win.
    ''' </summary>
    Public Function ProcessLastListviewItemsColors(ByVal lastcommandslistview As ListView, ByVal supplementaryDatA_ As ListviewItemSupplementaryDataStructArray) As Boolean

        Dim x As Integer

        If globalEnableExecutionTracinG_ Then
            ExecutionTracingTextBox.Text = ExecutionTracingTextBox.Text & " ProcessLastListviewItemsColors" + vbCrLf
        End If


        ' The branch must have at least as many items as the listview. CShort throws above 32767
        ' items.
        For x = 0 To CShort(lastcommandslistview.Items.Count - 1)

            ProcessSharedItems(x, False)
            If Len(globalCurrentMyListviewItemsBrancH_.Item(x).TextValue) > 0 Or Len(globalCurrentMyListviewItemsBrancH_.Item(x).CheckboxAndTextboxValue) > 0 Or globalCurrentMyListviewItemsBrancH_.Item(x).IsChecked = True Or Len(globalCurrentMyListviewItemsBrancH_.Item(x).TextAndComboTextValue) > 0 Then
                If globalCurrentMyListviewItemsBrancH_.Item(x).IsReadOnly = False Then

                    If Not globalSetItemBackgroundColoR_ = Color.Empty Then
                        lastcommandslistview.Items(x).BackColor = globalSetItemBackgroundColoR_
                    Else
                        lastcommandslistview.Items(x).BackColor = globalCurrentMyListviewItemsBrancH_.Item(x).PermanentBgColor
                    End If
                    lastcommandslistview.Items(x).ForeColor = globalSetItemForegroundColoR_

                Else


                    lastcommandslistview.Items(x).BackColor = globalReadOnlyItemBackgroundColoR_
                    lastcommandslistview.Items(x).ForeColor = globalReadOnlyItemForegroundColoR_


                End If

            Else
                If Not globalCurrentMyListviewItemsBrancH_.Item(x).PermanentBgColor.IsEmpty Then
                    lastcommandslistview.Items(x).BackColor = globalCurrentMyListviewItemsBrancH_.Item(x).PermanentBgColor

                    lastcommandslistview.Items(x).ForeColor = Color.Black
                Else
                    lastcommandslistview.Items(x).BackColor = Color.White
                    lastcommandslistview.Items(x).ForeColor = Color.Black
                End If
            End If

        Next
        ' -1 means no item is selected.
        If globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem >= 0 Then

            Dim selecteditem As System.Windows.Forms.ListViewItem

            selecteditem = lastcommandslistview.Items(globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem)
            selecteditem.BackColor = globalSelectionBackgroundColoR_
            selecteditem.ForeColor = globalSelectionForegroundColoR_

        End If

    End Function

    ''' <summary>
    ''' Keeps the autocomplete list with the most recent entry first.
    ''' </summary>
    Public Overloads Function CaptureAutocomplete() As Integer

        If globalEnableAutocompletE_ Then
            ' New text is stored only if it is longer than one character, the box is visible, and
            ' it is not already in the list.
            If Len(MultiInputText.Text) > 1 And MultiInputText.Visible = True And globalAutocompleteStorE_.Contains(Trim(MultiInputText.Text)) = False Then


                globalAutocompleteStorE_.Insert(0, Trim(MultiInputText.Text))

            ElseIf globalAutocompleteStorE_.Contains(Trim(MultiInputText.Text)) = True And globalAutocompleteStorE_.IndexOf(Trim(MultiInputText.Text)) <> 0 Then
                globalAutocompleteStorE_.Remove(Trim(MultiInputText.Text))

                globalAutocompleteStorE_.Insert(0, Trim(MultiInputText.Text))

            End If
        End If
    End Function

End Class
