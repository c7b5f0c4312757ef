' Declares the value-type data model the form uses to describe a command line as lists of switch
' items, the form's edit-menu, clipboard, status-bar, update and browser-launch handlers, and
' modules that build lists of switch items for one tool's subcommands. An item list
' (MyListviewItemsStruct) holds MyListviewItemStruct entries, and each entry can nest a further
' list through SubListviewItems. Switches used by several lists are kept once in the Shared
' SharedItems array. Initializer functions fill their slot of that array on their first call and
' return a copy of it on every call. The edit handlers send cut, copy and paste to whichever text
' control has focus, then call ProcessLastCommandsListView or ProcessCutCopyPasteStates after the
' text changes. Option Compare Text makes every string comparison in this file ignore letter case.
Option Compare Text
Option Strict Off
Option Explicit On 
Imports System
Imports System.IO
Imports System.Diagnostics
Imports CommandXpress.Form1
Imports CommandXpress.Form1.MyListviewItemStruct

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' One piece of a built command: the switch, its text value and flags for how the text is
    ''' joined. CommandStructArray keeps these in Item_ with a separate Count.
    ''' </summary>
    Structure CommandStruct
        Dim ForceTextValueAsSwitch As Boolean
        Dim [Switch] As String
        Dim Text As String
        Dim header_ As Boolean
        Dim IsCommandRoot As Boolean
        Dim isListviewItem As Boolean
        Dim ConcatenateTextValueToPrevText As Boolean
    End Structure

    ''' <summary>
    ''' One choice in an item's combo box: the NameText shown to the user and the Switch it stands
    ''' for, with selection and default flags.
    ''' </summary>
    Structure MyComboBoxItemStruct
        Dim NameText As String
        Dim [Switch] As String
        Dim IsSelected As Boolean
        Dim isDefaultItem As Boolean
    End Structure

    ''' <summary>
    ''' Count sits beside the Item array rather than being read from it, so any code that fills Item
    ''' must keep Count in step.
    ''' </summary>
    Structure MyComboBoxItemsStruct
        Dim Item() As MyComboBoxItemStruct
        Dim Count As Integer
    End Structure

    Structure ListviewItemSupplementaryDataStruct
        Dim TextValue As String 'is the text that will appear in the listview item
        Dim Switch As String 'is the text that will appear in the Command Text Switch
        Dim IsChecked As Boolean
        Dim QuoteIfSpace As Boolean
        Dim SyntaxID As Integer
        Dim ExclusiveList As String
        Dim PermanentBgColor As Color
        Dim InputControlType As Integer
    End Structure

    Structure ListviewItemSupplementaryDataStructArray
        Dim Item() As ListviewItemSupplementaryDataStruct
        Dim Count As Integer
    End Structure

    ''' <summary>
    ''' Pairs a ListView control with the item data it shows. The SelectedOnly flag sits beside the
    ''' control.
    ''' </summary>
    Structure MyListviewStruct
        Dim Listview_ As ListView
        Dim SelectedOnly As Boolean
        Dim SupplementaryDataForItems As MyListviewItemsStruct
    End Structure

    Structure CommandStructArray
        Dim Item_() As CommandStruct
        Dim Count As Integer
    End Structure

    ''' <summary>
    ''' Describes one switch row and how its value is entered, quoted and joined to the command.
    ''' This is a structure, so assigning an item or returning one from a function copies its
    ''' fields. The arrays inside ComboBoxItems and SubListviewItems are reference types, though, so
    ''' such copies share those arrays.
    ''' </summary>
    Structure MyListviewItemStruct
        ''' <summary>
        ''' Declared Shared, so there is one array for the whole program rather than one per item.
        ''' The IIS modules reach it unqualified through the Imports at the top. It must already be
        ''' allocated with at least four slots before any shared-switch initializer runs, since they
        ''' index slots 1 to 3 and never allocate it; a Nothing or shorter array throws.
        ''' </summary>
        Shared SharedItems As SharedItemsStruct
        ''' <summary>
        ''' Slot of this item in SharedItems. Each shared switch below sets it to its own slot, 1 to
        ''' 3.
        ''' </summary>
        Dim SharedItemIndex As Integer
        Dim ExclusiveToAll As Boolean
        Dim ExemptFromExclusiveToAll As Boolean
        Dim IsHelpItem As Boolean
        Dim NameText As String
        Dim ExecuteOnClick As Boolean
        Dim ExecuteOnDBLClick As Boolean
        Dim TextValue As String
        Dim [Switch] As String
        Dim Index As Integer
        Dim BrowseDialogType As Integer
        Dim FileFilterString As String
        Dim ConcatenateTextValueToPrevText As Boolean
        Dim IsLeaf As Boolean
        Dim IsRequired As Boolean
        Dim IsChecked As Boolean
        Dim IsCheckedInListview As Boolean
        Dim ForceTextValueAsSwitch As Boolean
        Dim QuoteIfSpace As Boolean
        Dim AlwaysQuote As Boolean
        Dim SyntaxID As Integer
        Dim ExclusiveList As String
        Dim PermanentBgColor As Color
        Dim PermanentFgColor As Color
        Dim InputControlType As Integer
        Dim TextboxOnlySwitch As String
        Dim CheckboxAndTextboxValue As String
        Dim TextAndComboTextValue As String
        Dim ComboBoxItems As MyComboBoxItemsStruct
        Dim IsCommandRoot As Boolean
        Dim Flag1 As Boolean
        Dim Flag2 As Boolean
        Dim Flag3 As Boolean
        Dim Flag4 As Boolean
        Dim NoExecute As Boolean
        Dim SubListviewItems As MyListviewItemsStruct
        Dim IsReadOnly As Boolean
    End Structure

    ''' <summary>
    ''' A list of items for one level, with Count kept beside Item. The builders below set Count to
    ''' N and ReDim Item to N - 1, because ReDim takes the upper bound: for example Count 8 with
    ''' ReDim Item(7) gives slots 0 to 7. CurrentlySelectedItem starts at -1, meaning no item is
    ''' selected yet.
    ''' </summary>
    Structure MyListviewItemsStruct
        Dim Item() As MyListviewItemStruct
        Dim OutputType As Integer
        Dim ParentName As String
        Dim Count As Integer
        Dim IsEndOfBranch As Boolean
        Dim CurrentlySelectedItem As Integer
        Dim ExtractDataOfSelectedItemOnly As Boolean
    End Structure

    Structure MyListviewStructs
        Dim Item() As MyListviewStruct
        Dim Count As Integer
        Dim GroupBox() As GroupBox
    End Structure

    Structure SharedItemsStruct
        Dim Count As Integer
        Dim Item() As MyListviewItemStruct
    End Structure

    ''' <summary>
    ''' One branch of command history: the item lists of each level, in Level, together with the
    ''' Syntax string for that branch.
    ''' </summary>
    Structure MyCommandHistoryBranchStruct
        Dim Level() As MyListviewItemsStruct
        Dim Syntax As String
    End Structure

    Structure MyCommandHistoryTreeStruct
        Dim Branch() As MyCommandHistoryBranchStruct
    End Structure

    ''' <summary>
    ''' Item initializers store these as plain integers in InputControlType, for example 1 for a
    ''' text box and 2 for a check box. The values skip 3, so code must compare against the named
    ''' members rather than treat them as a continuous range. A new item's default of 0 is None.
    ''' </summary>
    Enum InputControlTypeEnum
        None = 0
        TextBox = 1
        CheckBox = 2
        ComboBox = 4
        EditableComboBox = 5
        CheckBoxWithTextBox = 6
    End Enum

    ''' <summary>
    ''' Numbering starts at 1, so the default 0 that BrowseDialogType has in a new item matches none
    ''' of these members.
    ''' </summary>
    Enum BrowseDialogTypeEnum
        OpenFileDialog = 1
        SaveFileDialog = 2
        FolderBrowserDialog = 3
    End Enum

    ''' <summary>
    ''' Command-line slots of the Ping, PathPing, Route and Tracert options: the command is 1, its
    ''' switches follow in the tool's own order, then the target, then help.
    ''' </summary>
    Enum SyntaxIdentities
        ''' <summary>
        ''' Each tool's numbering restarts at 2, so members share values: ping_t, pathping_dnr,
        ''' route_f and tracert_dnr are all 2. A value only identifies a switch once the tool is
        ''' known, and turning a number back into a member name cannot tell the tools apart.
        ''' </summary>
        ping_t = 2
        ping_a = 3
        ping_n = 4
        ping_l = 5
        ping_f = 6
        ping_i = 7
        ping_v = 8
        ping_r = 9
        ping_s = 10
        ping_j = 11
        ping_k = 12
        ping_w = 13
        ping_roundtrip = 14
        ping_source = 15
        ping_4 = 16
        ping_6 = 17
        ping_targetname = 18
        ping_h = 19
        pathping_dnr = 2
        pathping_mh = 3
        pathping_lsr = 4
        pathping_wp = 5
        pathping_q = 6
        pathping_w = 7
        pathping_i = 8
        pathping_4 = 9
        pathping_6 = 10
        pathping_rsvp = 11
        pathping_rsvpn = 12
        pathping_t = 13
        pathping_targetname = 14
        pathping_h = 15
        route_f = 2
        route_p = 3
        route_command = 4
        route_dest = 5
        route_dest_mask = 6
        route_gateway = 7
        route_metric = 8
        route_interface = 9
        route_h = 10
        tracert_dnr = 2
        tracert_mh = 3
        tracert_lsr = 4
        tracert_w = 5
        tracert_R = 6
        tracert_S = 7
        tracert_4 = 8
        tracert_6 = 9
        tracert_targetname = 10
        tracert_h = 11
    End Enum

    Private Sub CommandBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandBox.TextChanged

        ' Option Compare Text makes this <> check case-insensitive, so text that differs from the
        ' error message only in letter case also counts as the error. Execute and paste stay
        ' disabled for empty text, for the error message, and while globalNoExecute_ is set.
        If CommandBox.Text.Length > 0 And CommandBox.Text <> findCommandErrorMessage_ And globalNoExecute_ = False Then
            ExecuteCommandButton.Enabled = True
            PasteCommandButton.Enabled = True
        Else
            PasteCommandButton.Enabled = False
            ExecuteCommandButton.Enabled = False
        End If

        ' Runs on every change, including the one that empties the box, so the cut, copy and paste
        ' states follow the text.
        ProcessCutCopyPasteStates()

        ' Copy depends only on length, so it stays available while the box shows the error
        ' message, unlike execute and paste.
        If CommandBox.Text.Length > 0 Then
            CommandBoxCopyToolStripMenuItem.Enabled = True
        Else
            CommandBoxCopyToolStripMenuItem.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Loads the dialog's controls from the global settings every time it opens. The check boxes
    ''' therefore show the current values rather than whatever state was left from the last time it
    ''' was shown.
    ''' </summary>
    Private Sub MenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem16.Click

        If globalEnableAutocomplete_ = True Then
            PreferencesWindow.AutoCompleteCheckBox.Checked = True
        Else
            PreferencesWindow.AutoCompleteCheckBox.Checked = False
        End If

        If globalEnableAutoQuotePadding_ = True Then
            PreferencesWindow.AutoQuoteCheckBox.Checked = True
        Else
            PreferencesWindow.AutoQuoteCheckBox.Checked = False
        End If

        ' globalAutocompleteStore_ must already exist when this menu opens, since reading Count on
        ' Nothing throws.
        If globalAutocompleteStore_.Count > 0 Then
            PreferencesWindow.ClearAutoCompleteButton.Enabled = True
        Else
            PreferencesWindow.ClearAutoCompleteButton.Enabled = False
        End If

        ' Shown modally with this form as owner, so the handler returns only after the dialog
        ' closes.
        PreferencesWindow.ShowDialog(Me)

    End Sub

    Private Sub ClearToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearToolStripMenuItem.Click
        MultiInputText.Text = ""
        ' Refresh after clearing, using the same all-False call as the cut and paste paths.
        ProcessLastCommandsListView(False, False, False, False, False)
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        CutText()
    End Sub
    Private Sub CopyToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        CopyText()
    End Sub
    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        PasteText()
    End Sub
    Private Sub PasteToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripButton.Click
        PasteText()
    End Sub
    Private Sub CopyToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripButton.Click
        CopyText()
    End Sub
    Private Sub CutToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripButton.Click
        CutText()
    End Sub

    Private Sub CutMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutMenuItem.Click
        CutText()
    End Sub
    Private Sub CopyMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyMenuItem.Click
        CopyText()
    End Sub
    Private Sub PasteMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteMenuItem.Click
        PasteText()
    End Sub
    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        ' The tree index is set before the call, so ExposeAndPopulateNextListview runs with tree 5
        ' as the current one.
        globalCurrentMyListviewTreeIndex_ = 5
        ExposeAndPopulateNextListview(1, 0, True)
    End Sub

    ''' <summary>
    ''' CopyToolStripMenuItem.Click has two handlers: this one and CopyToolStripMenuItem_Click_1,
    ''' which calls CopyText. This one leaves MultiInputText to CopyText. Otherwise it copies from
    ''' CommandBox whichever control has focus, taking the whole text when nothing is selected.
    ''' </summary>
    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        If MultiInputText.Focused = True Then Exit Sub
        If CommandBox.SelectionLength = 0 Then
            CommandBox.SelectAll()
            CommandBox.Copy()
            CommandBox.DeselectAll()
        Else
            CommandBox.Copy()
        End If
    End Sub

    ''' <summary>
    ''' Acts only when MultiInputText has focus; any other focused control is left alone. With no
    ''' selection it cuts the whole text, and DeselectAll then drops the select-all it made.
    ''' Afterwards the last-commands list is refreshed the same way as after clear and paste.
    ''' </summary>
    Function CutText() As Integer

        If MultiInputText.Focused = True Then

            If MultiInputText.SelectionLength = 0 Then
                MultiInputText.SelectAll()
                MultiInputText.Cut()
                MultiInputText.DeselectAll()
            Else
                MultiInputText.Cut()
            End If

            ProcessLastCommandsListView(False, False, False, False, False)

        End If

    End Function

    ''' <summary>
    ''' Copies from the first focused control among MultiInputText, CommandBox and HistoryListView,
    ''' checked in that order; when none of them has focus nothing is copied. An empty selection in
    ''' either text control copies that control's whole text.
    ''' </summary>
    Function CopyText() As Integer

        Dim SelectionStart_ As Integer

        If MultiInputText.Focused = True Then

            If MultiInputText.SelectionLength = 0 Then
                SelectionStart_ = MultiInputText.SelectionStart
                MultiInputText.SelectAll()
                MultiInputText.Copy()
                MultiInputText.DeselectAll()
                ' Select-all moved the caret, so the saved position is put back. The CommandBox
                ' branch below does not restore it.
                MultiInputText.SelectionStart = SelectionStart_
            Else
                MultiInputText.Copy()
            End If

            ' Only the MultiInputText branch updates the cut, copy and paste states.
            ProcessCutCopyPasteStates()

        ElseIf CommandBox.Focused = True Then

            If CommandBox.SelectionLength = 0 Then
                CommandBox.SelectAll()
                CommandBox.Copy()
                CommandBox.DeselectAll()
            Else
                CommandBox.Copy()
            End If

        ElseIf HistoryListView.Focused = True Then
            Dim AA_ As Integer, clipboardtext As String

            clipboardtext = ""

            ' Walks the selection from last to first and adds a line break after every item except
            ' the one at position 0, so the text has no trailing break. With selected items A, B
            ' and C, the clipboard gets C, B and A on three lines. SelectedIndices and
            ' SelectedItems have the same count, so one loop bound serves both.
            For AA_ = HistoryListView.SelectedIndices.Count - 1 To 0 Step -1

                If AA_ = 0 Then
                    clipboardtext = clipboardtext & Trim(HistoryListView.SelectedItems.Item(AA_).Text)
                Else
                    clipboardtext = clipboardtext & Trim(HistoryListView.SelectedItems.Item(AA_).Text) & vbCrLf
                End If

            Next

            ' Clipboard.SetText throws on an empty string. The text can be empty here when every
            ' selected item is blank after Trim.
            If clipboardtext <> "" Then
                My.Computer.Clipboard.SetText(clipboardtext)
            End If

        End If

    End Function

    Function PasteText() As Integer

        ' Paste goes only into MultiInputText; with CommandBox or the history list focused,
        ' nothing is pasted.
        If MultiInputText.Focused = True Then
            MultiInputText.Paste()
            ProcessLastCommandsListView(False, False, False, False, False)
        End If

    End Function

    Private Sub AutomaticQuoteMarksToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutomaticQuoteMarksToolStripMenuItem.Click

        ' Acts only when entry 7 of globalCommandsListviewCurrentlySelected_ is zero or more. The
        ' menu's Checked state is written to QuoteIfSpace of the branch's current item, and
        ' ProcessSharedItems is then called for that item. The build flag is set before
        ' ProcessLastCommandsListView, so it is already True when that refresh runs.
        If globalCommandsListviewCurrentlySelected_(7) >= 0 Then
            globalCurrentMyListviewItemsBranch_.Item(globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem).QuoteIfSpace = AutomaticQuoteMarksToolStripMenuItem.Checked
            ProcessSharedItems(globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem, True)
            globalBuildCommandString_ = True
            ProcessLastCommandsListView(False, False, False, False, False)
        End If

    End Sub

    Private Sub Form1_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Runs on every change of the form's size, so the history list is laid out again each
        ' time.
        ResizeHistoryListBox()
    End Sub

    Private Sub ClearHistoryWindowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearHistoryWindowToolStripMenuItem.Click
        ' An empty history has nothing to clear or copy, so both commands are disabled together.
        HistoryListView.Items.Clear()
        ClearHistoryWindowToolStripMenuItem.Enabled = False
        CopySelectedToolStripMenuItem.Enabled = False
    End Sub

    Private Sub CopySelectedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopySelectedToolStripMenuItem.Click
        CopyText()
    End Sub

    ''' <summary>
    ''' Reads the live key states rather than counting presses, so the labels are correct whenever
    ''' it is called. A blank label means the key is off.
    ''' </summary>
    Function SetSpecialKeysStatus() As Integer

        If My.Computer.Keyboard.CapsLock = True Then
            CapslockStatusLabel.Text = "CAPS"
        Else
            CapslockStatusLabel.Text = ""
        End If

        If My.Computer.Keyboard.NumLock = True Then
            NumlockToolStripStatusLabel.Text = "NUM"
        Else
            NumlockToolStripStatusLabel.Text = ""
        End If

    End Function

    Private Sub Form1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp

        ' Checked on key release, after the toggle has taken effect, and only for Caps Lock and
        ' Num Lock.
        If e.KeyCode = Keys.CapsLock Or e.KeyCode = Keys.NumLock Then
            SetSpecialKeysStatus()
        End If

    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' Cancel leaves without running anything. Both globals are cleared before ExecuteCMD runs
        ' the chosen file. Reset afterwards restores the dialog's defaults, including an empty
        ' FileName, for its next use.
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        globalFalseReturnPress_ = False
        globalCaptureHistory_ = False
        ExecuteCMD(OpenFileDialog1.FileName, False)
        OpenFileDialog1.Reset()
    End Sub

    Private Sub MenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem13.Click
        GotoWebsite()
    End Sub

    ''' <summary>
    ''' Builds the browser path from the SystemDrive variable. With SystemDrive set to C: the path
    ''' starts C:\Program Files\Internet Explorer\iexplore.exe, and the page address follows after a
    ''' space as the browser's argument. If the variable is unset, the path starts at the root of
    ''' the current drive. Shell raises an error when no executable exists at that path.
    ''' </summary>
    Function GotoWebsite() As Integer
        Dim WindowsDir_ As String

        WindowsDir_ = Environment.GetEnvironmentVariable("SystemDrive")
        Shell(WindowsDir_ & "\Program Files\Internet Explorer\iexplore.exe http://www.vendor-site.example", AppWinStyle.NormalFocus)

    End Function

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        GotoWebsite()
    End Sub

    ''' <summary>
    ''' Checks for a ClickOnce update and offers to apply it. The outer Try covers the check, and
    ''' the inner Try covers only the update itself. A failed update therefore shows its own message
    ''' and never reaches the outer handler. The updated version runs only after the application is
    ''' restarted.
    ''' </summary>
    Private Sub MenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem17.Click
        Try
            ' Check whether the current deployment state is up-to-date.
            ' Note that checking for updates may take some time and freeze the UI.
            If My.Application.IsNetworkDeployed Then
                If My.Application.Deployment.CheckForUpdate() Then
                    'UPDATED. if updated data files are available for downloading
                    If MsgBox("An updated version is available. Do you wish to update?", MsgBoxStyle.YesNo, "CommandXpress Updates") = MsgBoxResult.Yes Then
                        Try
                            ' Perform the application update.
                            My.Application.Deployment.Update()
                            MsgBox("Update Complete. Please restart CommandXpress to effect changes", MsgBoxStyle.Information, "CommandXpress Updates")
                        Catch ex As Exception
                            ' This occurs if the application's deployment manifest could not be
                            ' accessed, the application's deployment information or signature is not valid,
                            ' the application's deployment information or signature is not trusted.
                            'NOTE: YOU WILL RECEIVE AN "illegal URI references signature" EXCEPTION IF NO INTERNET CONNECTIVITY EXISTS WHILE UPDATING
                            MsgBox("Update could not Complete. This could be due to the security polices in effect. Please visit www.vendor-site.example for support.", MsgBoxStyle.Critical, "CommandXpress Updates")
                            ' We could not access the deployment manifest.
                        End Try
                    End If
                Else
                    MsgBox("No updates are available", MsgBoxStyle.Information, "CommandXpress Updates")
                End If
            Else
                ' Outside a ClickOnce deployment, My.Application.Deployment is not touched at all,
                ' since reading it there throws.
                MsgBox("Application is not ClickOnce deployed")
            End If
        Catch ex As Exception
            MsgBox("The CommandXpress update page could not be contacted possibly due to network unavailability. Make sure you are connected to the internet. If you are connected to the internet but cannot check for updates, please visit www.vendor-site.example for support.", MsgBoxStyle.Critical, "CommandXpress Updates")
            'NOTE: YOU WILL RECEIVE AN "illegal URI references signature" EXCEPTION IF NO INTERNET CONNECTIVITY EXISTS WHILE UPDATING
            ' We have no rights to the file system, so the check for the application
            ' manifest file can fail even for ClickOnce-deployed applications. 
        End Try
    End Sub

    Private Sub MenuItem10_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        ' Shown modally with no owner form passed.
        LoginForm1.ShowDialog()
    End Sub

    Private Sub LastCommandsListView_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LastCommandsListView.MouseUp
        ' Every mouse release over the list calls PassFocus.
        PassFocus()
    End Sub

    Private Sub CommandBoxCopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandBoxCopyToolStripMenuItem.Click
        CopyText()
    End Sub

    Private Sub MenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem19.Click
        Dim WindowsDir_ As String

        WindowsDir_ = Environment.GetEnvironmentVariable("SystemDrive")
        ' Same launch as GotoWebsite, built from SystemDrive in the same way, but opening the
        ' support page.
        Shell(WindowsDir_ & "\Program Files\Internet Explorer\iexplore.exe http://www.vendor-site.example/support.aspx", AppWinStyle.NormalFocus)
    End Sub

End Class

''' <summary>
''' Holds the password switch in slot 3 of the shared item array.
''' </summary>
Module _IIS_Password_Shared_Switch

    Function InitializeIISPasswordSharedSwitchData() As MyListviewItemStruct
        ' Static keeps this flag across calls for the life of the program, so the slot is written
        ' only once. The background color read on that first call stays in the slot even if
        ' globalItemGroup_3_BackgroundColoR_ changes later.
        Static Dim Store_ As Boolean = True

        If Store_ = True Then

            ' Index 2 and SyntaxID 4 match the position this switch takes in each list below,
            ' where it comes third after the server and user switches.
            SharedItems.Item(3).Index = 2
            SharedItems.Item(3).NameText = "Password"
            SharedItems.Item(3).Switch = "/p"
            SharedItems.Item(3).SharedItemIndex = 3
            SharedItems.Item(3).InputControlType = 1
            SharedItems.Item(3).QuoteIfSpace = True
            SharedItems.Item(3).PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            SharedItems.Item(3).SyntaxID = 4

            Store_ = False

        End If

        ' A structure is returned by value, so each caller gets its own copy, and changes to that
        ' copy do not reach SharedItems.
        Return SharedItems.Item(3)

    End Function
End Module

Module _IIS_Server_Switch

    ''' <summary>
    ''' Fills slot 1 with the server switch on the first call only and returns a copy every time.
    ''' Index 0 and SyntaxID 2 put it first in each list that uses it.
    ''' </summary>
    Function InitializeIISServerSharedSwitchData() As MyListviewItemStruct
        Static Dim Store_ As Boolean = True

        If Store_ = True Then

            SharedItems.Item(1).Index = 0
            SharedItems.Item(1).NameText = "Server"
            SharedItems.Item(1).Switch = "/s"
            SharedItems.Item(1).SharedItemIndex = 1
            SharedItems.Item(1).InputControlType = 1
            SharedItems.Item(1).QuoteIfSpace = True
            SharedItems.Item(1).PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            SharedItems.Item(1).SyntaxID = 2

            Store_ = False

        End If

        Return SharedItems.Item(1)

    End Function

End Module

Module _IIS_User_Shared_Switch

    ''' <summary>
    ''' Fills slot 2 with the user switch on the first call only. Index 1 and SyntaxID 3 place it
    ''' between the server and password switches.
    ''' </summary>
    Function InitializeIISUserSharedSwitchData() As MyListviewItemStruct
        Static Dim Store_ As Boolean = True

        If Store_ = True Then

            SharedItems.Item(2).Index = 1
            SharedItems.Item(2).NameText = "User"
            SharedItems.Item(2).Switch = "/u"
            SharedItems.Item(2).SharedItemIndex = 2
            SharedItems.Item(2).InputControlType = 1
            SharedItems.Item(2).QuoteIfSpace = True
            SharedItems.Item(2).PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            SharedItems.Item(2).SyntaxID = 3

            Store_ = False

        End If

        Return SharedItems.Item(2)

    End Function

End Module


Module IIS_Application

    ''' <summary>
    ''' Builds a three-item list that ends its branch: two text switches that exclude each other,
    ''' followed by a help item.
    ''' </summary>
    Function InitializeIISApplicationData() As MyListviewItemsStruct
        Dim Data As New MyListviewItemsStruct
        Dim Temp As MyListviewItemStruct

        Data.Count = 3
        ' ReDim takes the upper bound, so 2 gives the three slots 0 to 2 that Count promises.
        ReDim Data.Item(2)
        Data.ExtractDataOfSelectedItemOnly = False
        Data.IsEndOfBranch = True
        Data.CurrentlySelectedItem = -1

        ' Temp is replaced with a fresh structure before each item, so fields set for an earlier
        ' item, such as ExclusiveList, do not carry into the next one.
        Temp = New MyListviewItemStruct

        Temp.Index = 0
        Temp.NameText = "ApplicationPoolID"
        Temp.Switch = "/a"
        Temp.ExclusiveList = "/p-" 'no-execute is implied since "/p-" is being assigned here
        Temp.InputControlType = 1
        Temp.QuoteIfSpace = True
        Temp.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        Temp.SyntaxID = 2
        Data.Item(0) = Temp

        Temp = New MyListviewItemStruct

        Temp.Index = 1
        Temp.NameText = "PID"
        Temp.Switch = "/p"
        Temp.ExclusiveList = "/a-" 'no-execute is impled since "/a-" is being assigned here
        Temp.InputControlType = 1
        Temp.QuoteIfSpace = True
        Temp.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        Temp.SyntaxID = 3
        Data.Item(1) = Temp

        ' The help item sets no InputControlType, so it stays 0 (None). It runs on double click
        ' with the /? switch.
        Temp = New MyListviewItemStruct

        Temp.Index = 2
        Temp.NameText = "Help"
        Temp.Switch = "/?"
        Temp.ExecuteOnDBLClick = True
        Temp.PermanentBgColor = globalHelpItemBackgroundColor_
        Temp.IsHelpItem = True
        Temp.SyntaxID = 4
        Data.Item(2) = Temp

        Return Data

    End Function

End Module
Module IIS_Backup_Backup

    ''' <summary>
    ''' Builds the backup list. Slots 0 to 2 are copies of the shared server, user and password
    ''' switches, followed by switches for this subcommand and a help item. Each item's Index equals
    ''' its array slot, and SyntaxID continues from 6 after the shared switches' 2 to 4.
    ''' </summary>
    Function InitializeIISBackupBackupData() As MyListviewItemsStruct
        Dim Data As New MyListviewItemsStruct
        Dim Temp As MyListviewItemStruct

        Data.Count = 8
        ReDim Data.Item(7)
        Data.ExtractDataOfSelectedItemOnly = False
        Data.IsEndOfBranch = True
        Data.CurrentlySelectedItem = -1

        ' Each shared initializer fills its fixed SharedItems slot on first use. The copies land
        ' at positions matching the shared items' own Index values 0, 1 and 2.
        Data.Item(0) = InitializeIISServerSharedSwitchData()
        Data.Item(1) = InitializeIISUserSharedSwitchData()
        Data.Item(2) = InitializeIISPasswordSharedSwitchData()

        Temp = New MyListviewItemStruct
        Temp.Index = 3
        Temp.NameText = "BackupName"
        Temp.Switch = "/b"
        Temp.InputControlType = 1
        Temp.QuoteIfSpace = True
        Temp.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        Temp.SyntaxID = 6
        Data.Item(3) = Temp

        Temp = New MyListviewItemStruct
        Temp.Index = 4
        Temp.NameText = "VersionNumber"
        Temp.Switch = "/v"
        Temp.InputControlType = 1
        Temp.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        Temp.SyntaxID = 7
        Data.Item(4) = Temp

        Temp = New MyListviewItemStruct
        Temp.Index = 5
        Temp.NameText = "BackupPassword"
        Temp.Switch = "/e"
        Temp.InputControlType = 1
        Temp.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        Temp.SyntaxID = 8
        Data.Item(5) = Temp

        Temp = New MyListviewItemStruct
        Temp.Index = 6
        Temp.NameText = "Overwrite"
        Temp.Switch = "/overwrite"
        ' InputControlType 2 is CheckBox, so this switch is either on or off and takes no typed
        ' value.
        Temp.InputControlType = 2
        Temp.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        Temp.SyntaxID = 9
        Data.Item(6) = Temp

        Temp = New MyListviewItemStruct
        Temp.Index = 7
        Temp.NameText = "Help"
        ' The help switch includes the subcommand name before /?, so double-clicking it runs help
        ' for that subcommand.
        Temp.Switch = "/backup /?"
        Temp.ExecuteOnDBLClick = True
        Temp.PermanentBgColor = globalHelpItemBackgroundColor_
        Temp.IsHelpItem = True
        Temp.SyntaxID = 10
        Data.Item(7) = Temp

        Return Data

    End Function

End Module
Module IIS_Backup_Delete

    ''' <summary>
    ''' Uses the same shared prefix as the backup list. BackupName and VersionNumber are marked
    ''' IsRequired here, and the list has no overwrite or backup-password item, which leaves six
    ''' items.
    ''' </summary>
    Function InitializeIISBackupDeleteData() As MyListviewItemsStruct
        Dim Data As New MyListviewItemsStruct
        Dim Temp As MyListviewItemStruct

        Data.Count = 6
        ReDim Data.Item(5)
        Data.ExtractDataOfSelectedItemOnly = False
        Data.IsEndOfBranch = True
        Data.CurrentlySelectedItem = -1

        Data.Item(0) = InitializeIISServerSharedSwitchData()
        Data.Item(1) = InitializeIISUserSharedSwitchData()
        Data.Item(2) = InitializeIISPasswordSharedSwitchData()

        Temp = New MyListviewItemStruct
        Temp.Index = 3
        Temp.NameText = "BackupName"
        Temp.Switch = "/b"
        Temp.InputControlType = 1
        Temp.QuoteIfSpace = True
        Temp.IsRequired = True
        Temp.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        Temp.SyntaxID = 6
        Data.Item(3) = Temp

        Temp = New MyListviewItemStruct
        Temp.Index = 4
        Temp.NameText = "VersionNumber"
        Temp.Switch = "/v"
        Temp.InputControlType = 1
        Temp.IsRequired = True
        Temp.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        Temp.SyntaxID = 7
        Data.Item(4) = Temp

        Temp = New MyListviewItemStruct
        Temp.Index = 5
        Temp.NameText = "Help"
        Temp.Switch = "/delete /?"
        Temp.ExecuteOnDBLClick = True
        Temp.PermanentBgColor = globalHelpItemBackgroundColor_
        Temp.IsHelpItem = True
        Temp.SyntaxID = 8
        Data.Item(5) = Temp

        Return Data

    End Function

End Module

Module IIS_Backup_List

    ''' <summary>
    ''' Only the shared server, user and password switches plus help: four items in all, with help
    ''' at slot 3 and SyntaxID 6.
    ''' </summary>
    Function InitializeIISBackupListData() As MyListviewItemsStruct
        Dim Data As New MyListviewItemsStruct
        Dim Temp As MyListviewItemStruct

        Data.Count = 4
        ReDim Data.Item(3)
        Data.ExtractDataOfSelectedItemOnly = False
        Data.IsEndOfBranch = True
        Data.CurrentlySelectedItem = -1

        Data.Item(0) = InitializeIISServerSharedSwitchData()
        Data.Item(1) = InitializeIISUserSharedSwitchData()
        Data.Item(2) = InitializeIISPasswordSharedSwitchData()

        Temp = New MyListviewItemStruct
        Temp.Index = 3
        Temp.NameText = "Help"
        Temp.Switch = "/list /?"
        Temp.ExecuteOnDBLClick = True
        Temp.PermanentBgColor = globalHelpItemBackgroundColor_
        Temp.IsHelpItem = True
        Temp.SyntaxID = 6
        Data.Item(3) = Temp

        Return Data

    End Function

End Module
