Option Compare Text
Option Strict Off
Imports System
Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Imports System.Media
Imports System.Security
Imports System.Drawing.Printing
Imports System.Math
Imports System.Runtime.InteropServices

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Functions/Subs"

   Function ResetListView(ByVal listVieW_ As ListView, _
       ByVal supplementaryDatA_ As MyListviewItemsStruct) As Integer

        ' The listview index is used directly as the branch index, so both must hold their items
        ' in the same order.
        For iterationS As Integer = 0 To listVieW_.Items.Count - 1
            'see if checked state of selected listview item is false
            'set it to false if it's not, reset corresponding items in collection
            'also reset item data values
            If globalCurrentMyListviewItemsBrancH_.Item(iterationS).IsReadOnly = False Then
                ProcessListviewItemFlags()

                ' This flag lets the item-checked handler tell this reset apart from a user click.
                globalCallFromResetListVieW_ = True
                listVieW_.Items(iterationS).Checked = False
                globalCallFromResetListVieW_ = False

                globalCurrentMyListviewItemsBrancH_.Item(iterationS).IsChecked = False
                globalCurrentMyListviewItemsBrancH_.Item(iterationS).IsCheckedInListview = _
                    False

                globalCurrentMyListviewItemsBrancH_.Item(iterationS).TextValue = ""

                globalCurrentMyListviewItemsBrancH_.Item(iterationS).TextAndComboTextValue = _
                    ""

                globalCurrentMyListviewItemsBrancH_.Item(iterationS).CheckboxAndTextboxValue = _
                    ""

            End If

            If globalCurrentMyListviewItemsBrancH_.Item(iterationS).ComboBoxItems.Count > 0 Then
                For comboBoxiterations As Integer = 0 To globalCurrentMyListviewItemsBrancH_.Item( _
                    iterationS).ComboBoxItems.Count - 1
                    globalCurrentMyListviewItemsBrancH_.Item(iterationS).ComboBoxItems.Item( _
                    comboBoxiterations).IsSelected = False
                Next

            End If

            ProcessSharedItems(iterationS, True)
        Next
    End Function
    Function PassFocus() As Integer
        'clear focus on old checkbox/textbox control, then set focus to next
        If MultiInputTextGroupBox.Visible = True And MultiInputTextGroupBox.Enabled = True Then
            MultiInputText.Focus()
        ElseIf InputCheckGroupBox.Visible = True And InputCheckGroupBox.Enabled = True Then
            InputCheckBox.Focus()
        ElseIf DataGridComboBox1GroupBox.Visible = True And _
          DataGridComboBox1GroupBox.Enabled = True Then
            DataGridComboBox1.Focus()
        End If

    End Function
    Function ProcessLastCommandsListView(Optional ByVal buildCommandStrinG_ As Boolean = False, _
        Optional ByVal processColorS_ As Boolean = False, _
        Optional ByVal processExclusivitY_ As Boolean = False, _
        Optional ByVal loadItemDataFromTreeIntoControlS_ As Boolean = False, _
        Optional ByVal executE_ As Boolean = False) As Integer

        If globalEnableExecutionTracinG_ = True Then
            ExecutionTracingTextBox.Text = ExecutionTracingTextBox.Text & _
                " ProcessLastCommandsListView" & ControlChars.CrLf
        End If
        'if is currently selected parent listview item on last commands listview or
        'parentitem control values into child controls
        If structures.globalLoadItemDataFromTreeIntoControlS_ = True Then
            LoadListviewItemDataFromTreeIntoControls(LastCommandsListView, _
                InputCheckGroupBox, MultiInputText, LastCommandsListViewItemCustomDatA_)
        End If

        ' Exclusivity runs only when both the request flag and the feature switch are on.
        If structures.globalProcessItemsExclusivitY_ = True And _
            structures.globalEnableSwitchExclusivityProcessinG_ = True Then
            'if neccessary set switch exclusivity
            ProcessCurrentlySelectedLisviewItemExclusivity(LastCommandsListView, _
                True, LastCommandsListViewItemCustomDatA_)
        End If

        If structures.globalProcessItemsColorS_ = True Then
            ProcessLastListviewItemsColors(LastCommandsListView, _
                LastCommandsListViewItemCustomDatA_)
        End If

        ' The command string is built after the data, exclusivity and colour steps have run.
        If structures.globalBuildCommandStrinG_ = True Then
            Dim tempStringvar As String = BuildCommandString()
        End If

        ' All request flags are cleared here, so each request is served once and callers must set
        ' the flags again before the next call.
        globalLoadItemDataFromTreeIntoControlS_ = False
        globalProcessItemsColorS_ = False
        globalProcessItemsExclusivitY_ = False
        globalBuildCommandStrinG_ = False

        ' Execution happens only on request and only when there is command text.
        If executE_ = True And Len(CommandBox.Text) > 0 Then
            globalFalseReturnPresS_ = False
            ExecuteCMD(CommandBox.Text, False)
        End If

    End Function
    Function ProcessInputCheckBox(ByVal togglE_ As Boolean) As Integer

        If InputCheckBox.Checked = True And _
          globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem >= 0 Then

            ' This branch needs a selected row in the last listview, since it reads
            ' SelectedItems(0).
            globalCurrentMyListviewItemsBrancH_.Item(LastCommandsListView.SelectedItems(0).Index).IsChecked = True
            LastCommandsListView.SelectedItems(0).Checked = True

        Else
            LastCommandsListView.Items(globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem).Checked = _
                False

        End If

    End Function
    Private Sub InputCheckBox_KeyUp(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyEventArgs) Handles InputCheckBox.KeyUp
        If e.KeyCode = Keys.Enter Then
            globalFalseReturnPresS_ = False
            ' Enter runs the command text after trimming it.
            ExecuteCMD(Trim(CommandBox.Text), False)
        Else
            SelectAboveOrBelowCurrentlySelectedListviewItem(LastCommandsListView, e)

            If LastCommandsListView.SelectedItems.Count > 0 Then
                ' Under Option Compare Text this also matches "help" in any letter case.
                If LastCommandsListView.SelectedItems(0).Text = "Help" Then
                    ExecuteHelp()
                End If
            End If

        End If

    End Sub
    Private Sub InputCheckBox_CheckedChanged(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles InputCheckBox.CheckedChanged

        ' Skipped when the listview item-checked handler set the checkbox, since that change would
        ' otherwise feed back into the listview.
        If globalCallFromLastCommandsListViewItemChecked_ = False Then

            If LastCommandsListView.SelectedItems.Count > 0 Then
                globalLastListviewModifiedItemIndeX_ = LastCommandsListView.SelectedItems(0).Index
            End If

            ' Clearing or hiding the input controls also changes Checked, and those changes must
            ' not update the item.
            If globalCallFromClearAndHideInputControlS_ = False And globalCallFromClearSelecteD_ = _
                    False Then
                ProcessInputCheckBox(False)
            End If

        End If
    End Sub
    Function BuildCommandString() As String

      If globalEnableExecutionTracinG_ = True Then
         ExecutionTracingTextBox.Text = ExecutionTracingTextBox.Text & _
             " BuildCommandString" & ControlChars.CrLf
      End If

      ' Each level's data is taken fresh from the tree by walking the selected index of every
      ' level above it. Level 4, for instance, is the category, then the item at selection 1, then
      ' at 2, then at 3, then its SubListviewItems.
      globalListviewArraY_.Item(1).SupplementaryDataForItems = currentMyListviewItemTreE_(globalCurrentMyListviewTreeIndeX_)

      If CommandsListView2.Items.Count > 0 Then
         globalListviewArraY_.Item(2).SupplementaryDataForItems = _
             currentMyListviewItemTreE_(globalCurrentMyListviewTreeIndeX_).Item( _
             globalCommandsListviewCurrentlySelecteD_(1)).SubListviewItems
      Else
         ' An empty listview gets an empty collection so that data from an earlier path is not
         ' collected.
         globalListviewArraY_.Item(2).SupplementaryDataForItems = _
             New MyListviewItemsStruct
      End If

      If CommandsListView3.Items.Count > 0 Then
         globalListviewArraY_.Item(3).SupplementaryDataForItems = _
             currentMyListviewItemTreE_(globalCurrentMyListviewTreeIndeX_).Item( _
             globalCommandsListviewCurrentlySelecteD_(1)).SubListviewItems.Item( _
             globalCommandsListviewCurrentlySelecteD_(2)).SubListviewItems
      Else
         globalListviewArraY_.Item(3).SupplementaryDataForItems = _
             New MyListviewItemsStruct
      End If

      If CommandsListView4.Items.Count > 0 Then
         globalListviewArraY_.Item(4).SupplementaryDataForItems = _
             currentMyListviewItemTreE_(globalCurrentMyListviewTreeIndeX_).Item( _
             globalCommandsListviewCurrentlySelecteD_(1)).SubListviewItems.Item( _
             globalCommandsListviewCurrentlySelecteD_(2)).SubListviewItems.Item( _
             globalCommandsListviewCurrentlySelecteD_(3)).SubListviewItems
      Else
         globalListviewArraY_.Item(4).SupplementaryDataForItems = _
             New MyListviewItemsStruct
      End If

      If CommandsListView5.Items.Count > 0 Then
         globalListviewArraY_.Item(5).SupplementaryDataForItems = _
             currentMyListviewItemTreE_(globalCurrentMyListviewTreeIndeX_).Item( _
             globalCommandsListviewCurrentlySelecteD_(1)).SubListviewItems.Item( _
             globalCommandsListviewCurrentlySelecteD_(2)).SubListviewItems.Item( _
             globalCommandsListviewCurrentlySelecteD_(3)).SubListviewItems.Item( _
             globalCommandsListviewCurrentlySelecteD_(4)).SubListviewItems
      Else
         globalListviewArraY_.Item(5).SupplementaryDataForItems = _
             New MyListviewItemsStruct
      End If

      If CommandsListView6.Items.Count > 0 Then
         globalListviewArraY_.Item(6).SupplementaryDataForItems = _
             currentMyListviewItemTreE_(globalCurrentMyListviewTreeIndeX_).Item( _
             globalCommandsListviewCurrentlySelecteD_(1)).SubListviewItems.Item( _
             globalCommandsListviewCurrentlySelecteD_(2)).SubListviewItems.Item( _
             globalCommandsListviewCurrentlySelecteD_(3)).SubListviewItems.Item( _
             globalCommandsListviewCurrentlySelecteD_(4)).SubListviewItems.Item( _
             globalCommandsListviewCurrentlySelecteD_(5)).SubListviewItems
      Else
         globalListviewArraY_.Item(6).SupplementaryDataForItems = New MyListviewItemsStruct
      End If

      If LastCommandsListView.Items.Count > 0 Then
         ' The last level uses the current branch, which holds the values edited through the input
         ' controls.
         globalListviewArraY_.Item(7).SupplementaryDataForItems = globalCurrentMyListviewItemsBrancH_
      Else
         globalListviewArraY_.Item(7).SupplementaryDataForItems = New MyListviewItemsStruct
      End If

      Dim tempStructureCommandReturned As CommandStructArray = _
          CollectAllListViewData(globalListviewArraY_)

      ' CommandBox is passed in as the target, and the formatted result is also returned.
      Return ColourFormatToCommandTextBox("", tempStructureCommandReturned, _
          CommandBox)

   End Function
   Private Function ExposeAndPopulateNextListview(ByVal depT_ As Integer, _
       ByVal previousDepT_ As Integer, _
       Optional ByVal setCurrentlySelecteD_ As Boolean = True) As Integer

      CaptureAutocomplete()

      Dim childLabeL_ As String = "<--"
      Dim singleCheckBoxChilD_ As String = "<--> "
      Dim iterationS As Integer

      Dim lastListViewBooL_ As Boolean

      If depT_ = 7 Then
         lastListViewBooL_ = True
      Else
         lastListViewBooL_ = False
      End If

      ' The label is set only at depth 1, and category indexes outside 0 to 7 leave it unchanged.
      If depT_ = 1 Then
         'show command type label
         Select Case globalCurrentMyListviewTreeIndeX_
             Case 0
                 CommandCategoryLabel.Text = "AD Management"
             Case 1
                 CommandCategoryLabel.Text = "Backup Tools"
             Case 2
                 CommandCategoryLabel.Text = "Network Management"
             Case 3
                 CommandCategoryLabel.Text = "Disk/Data Management"
             Case 4
                 CommandCategoryLabel.Text = "Security Management"
             Case 5
                 CommandCategoryLabel.Text = "System Management"
             Case 6
                 CommandCategoryLabel.Text = "Internet Management"
             Case 7
                 CommandCategoryLabel.Text = "Process/Srvc Management"
         End Select
      End If

      'clear listview and hide subsequent listviews if previous selected index
      If lastListViewBooL_ = True Then
         ' For the last level, only the levels after previousDepT_ are hidden, so
         ' ExpandLastListview can dock the last group against the deepest level still shown.
         For iterationS = previousDepT_ + 1 To globalListviewArraY_.Count - 1
            globalListviewArraY_.GroupBox(iterationS).Visible = False
            globalListviewArraY_.Item(iterationS).Listview_.Clear()
         Next
      Else
         ' Any other depth hides and clears every deeper level, since their contents came from the
         ' old selection.
         For iterationS = depT_ + 1 To globalListviewArraY_.Count
            globalListviewArraY_.GroupBox(iterationS).Visible = False
            globalListviewArraY_.Item(iterationS).Listview_.Clear()
         Next
      End If

      If lastListViewBooL_ = False Then
         ' A new selection above the last level changes the command path, so the old command text
         ' is dropped. Picking within the last level keeps it.
         CommandBox.Text = ""
      End If

      ' This flag marks handler calls caused by the Clear, Checked and Selected changes below as
      ' coming from population rather than from the user.
      globalCallFromExposeAndPopulateNextListvieW_ = True
      globalCommandsListviewPreviouslySelecteD_(depT_) = -1
      'find current super-parent that has supplied subitem control values
      globalCurrentMyListviewItemsBrancH_ = _
          GetCurrentMyListviewItemTreeLevel(previousDepT_ + 1)

      globalListviewArraY_.Item(depT_).Listview_.BeginUpdate()

      'redraw existing subitem with all items as unchecked (i.e. clear)
      globalListviewArraY_.Item(depT_).Listview_.Clear()

      If lastListViewBooL_ = True Then
         ' This is called after the deeper levels are hidden, because it sizes itself from which
         ' group boxes are visible.
         ExpandLastListview()
      End If

      'enable user input control for listview item
      For iterationS = 0 To globalCurrentMyListviewItemsBrancH_.Count - 1

         ProcessSharedItems(iterationS, False)

         'populate listview with horizontal bmp images
         If globalCurrentMyListviewItemsBrancH_.Item(iterationS).InputControlType = 2 Then
             globalListviewArraY_.Item(depT_).Listview_.Items.Add(childLabeL_ + _
                 globalCurrentMyListviewItemsBrancH_.Item(iterationS).NameText)
         ElseIf _
             globalCurrentMyListviewItemsBrancH_.Item(iterationS).InputControlType = 6 Then
             globalListviewArraY_.Item(depT_).Listview_.Items.Add(singleCheckBoxChilD_ + _
                 globalCurrentMyListviewItemsBrancH_.Item( _
                 iterationS).NameText)
         Else
             globalListviewArraY_.Item(depT_).Listview_.Items.Add( _
                globalCurrentMyListviewItemsBrancH_.Item(iterationS).NameText)
         End If

         If globalCurrentMyListviewItemsBrancH_.Item(iterationS).IsRequired = True Then

             ' Required items are shown in bold.
             globalListviewArraY_.Item(depT_).Listview_.Items(iterationS).Font = New _
               Drawing.Font(Drawing.FontFamily.GenericSansSerif, 8, FontStyle.Bold)

         End If

         If globalCurrentMyListviewItemsBrancH_.Item(iterationS).IsCheckedInListview = True _
             Then

             globalListviewArraY_.Item(depT_).Listview_.Items(iterationS).Checked = True
             ' A pre-checked item means the rebuilt list already contributes to the command, so
             ' rebuilding the command string is requested.
             globalBuildCommandStrinG_ = True

         ElseIf lastListViewBooL_ = True Then

             globalListviewArraY_.Item(depT_).Listview_.Items(iterationS).Checked = False

         End If

      Next

      globalListviewArraY_.Item(depT_).Listview_.EndUpdate()

      If lastListViewBooL_ = True Then
         globalListviewArraY_.GroupBox(depT_).BringToFront()
      End If

      If globalListviewArraY_.Item(depT_).Listview_.Items.Count > 0 Then
         globalListviewArraY_.GroupBox(depT_).Visible = True
      Else
         globalListviewArraY_.GroupBox(depT_).Visible = False
      End If

      ' The stored selection is restored only when the caller allows it and the list has items.
      ' Otherwise this level is recorded as having no selection.
      If globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem <> -1 And _
         globalListviewArraY_.Item(depT_).Listview_.Items.Count > 0 And _
         setCurrentlySelecteD_ = True Then
         'select the last item in the current listview
         globalListviewArraY_.Item(depT_).Listview_.EnsureVisible( _
               globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem)
         globalListviewArraY_.Item(depT_).Listview_.Items( _
               globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem).Selected = True

      Else
         'show no listview items are currently selected

         globalCommandsListviewCurrentlySelecteD_(depT_) = -1

      End If

      globalCallFromExposeAndPopulateNextListvieW_ = False

      If lastListViewBooL_ = True Then
         globalProcessItemsColorS_ = True
      End If
      'this ensures autocomplete listbox (hidden) doesn't come to front. Just used as a hack
      ToolStripPanel1.BringToFront()

   End Function
   Function ExpandLastListview() As Integer

      Dim tempint As Integer
      Dim tempint2 As Integer
      Dim iterationS As Integer

      For iterationS = 6 To 1 Step -1
         If globalListviewArraY_.GroupBox(iterationS).Visible = True Then
            ' The last group box starts at the right edge of the rightmost visible level and fills
            ' the rest of the client area. Client width 1000 and Right 700 give Left 700 and Width
            ' 301.
            tempint = Me.ClientRectangle.Width - _
               globalListviewArraY_.GroupBox(iterationS).Right
            LastCommandsListViewGroupBox.Left = _
               globalListviewArraY_.GroupBox(iterationS).Right
            LastCommandsListViewGroupBox.Width = tempint + 1
            LastCommandsListView.Width = LastCommandsListViewGroupBox.Width - _
                  globalControlsRightmargiN_
            Exit For
         End If
      Next

      ' If the Step -1 loop finds no visible level, iterationS ends at 0, so that case also takes
      ' the fixed-width branch.
      If iterationS < 4 Then

         ' When the deepest visible level is 1 to 3, the last group is wide, so the input controls
         ' are held at 400 pixels instead of stretching.
         tempint2 = 400

         MultiInputTextGroupBox.Width = tempint2
         MultiInputText.Width = MultiInputTextGroupBox.Width - _
             globalControlsRightmargiN_
         InputCheckGroupBox.Width = tempint2
         DataGridComboBox1GroupBox.Width = tempint2
         DataGridComboBox1.Width = DataGridComboBox1GroupBox.Width - _
             globalControlsRightmargiN_

      Else

         MultiInputTextGroupBox.Width = LastCommandsListViewGroupBox.Width - _
            globalControlsRightmargiN_
         MultiInputText.Width = MultiInputTextGroupBox.Width - _
             globalControlsRightmargiN_
         InputCheckGroupBox.Width = LastCommandsListViewGroupBox.Width - _
             globalControlsRightmargiN_
         DataGridComboBox1GroupBox.Width = LastCommandsListViewGroupBox.Width - _
             globalControlsRightmargiN_
         DataGridComboBox1.Width = DataGridComboBox1GroupBox.Width - _
             globalControlsRightmargiN_

      End If

      BrowseButton.Left = MultiInputText.Right - BrowseButton.Width

   End Function

   Private Sub DataGridComboBox1_SelectedIndexChanged(ByVal sender As Object, _
       ByVal e As System.EventArgs) Handles DataGridComboBox1.SelectedIndexChanged

      If LastCommandsListView.SelectedItems.Count > 0 Then
         'this variable is needed to ensure last modified item isn't highlighted
         'subsequently
         globalLastListviewModifiedItemIndeX_ = _
             globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem
      End If

      If globalDataGridComboBox_1_ChangeD_ = True Then
         'trigger events
         globalProcessItemsColorS_ = True
         globalProcessItemsExclusivitY_ = True
         globalBuildCommandStrinG_ = True

         'only trigger change if from 'no selection' to something else
         If DataGridComboBox1.SelectedIndex = 0 Then

            MultiInputTextGroupBox.Enabled = True

            ' For type 5 the text box and combo share one value. Falling back to blank keeps any
            ' typed text as the value, and with no text the item is unchecked.
            If globalCurrentMyListviewItemsBrancH_.Item( _
               globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem).InputControlType = 5 _
                 And Len(MultiInputText.Text) > 0 Then

               globalCurrentMyListviewItemsBrancH_.Item( _
                   globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem). _
                   TextAndComboTextValue = MultiInputText.Text

            ElseIf globalCurrentMyListviewItemsBrancH_.Item( _
               globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem).InputControlType = 5 _
                 And Len(MultiInputText.Text) = 0 Then

               globalCurrentMyListviewItemsBrancH_.Item( _
                   globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem). _
                   TextAndComboTextValue = ""
               LastCommandsListView.Items( _
                   globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem).Checked = False

            Else

               ' Other types have no text alternative, so the blank entry clears the value and
               ' unchecks the item.
               globalCurrentMyListviewItemsBrancH_.Item( _
                  globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem).TextValue = ""

               LastCommandsListView.Items( _
                   globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem).Checked = False

               globalCurrentMyListviewItemsBrancH_.Item( _
                  globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem).IsChecked = False

            End If
            'deselect all combo items as no combo box item has been selected for this
            'item in collection

            For comboitemcountS As Integer = 0 To globalCurrentMyListviewItemsBrancH_.Item( _
                globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem).ComboBoxItems.Count - 1
               globalCurrentMyListviewItemsBrancH_.Item( _
                  globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem).ComboBoxItems.Item( _
                      comboitemcountS).IsSelected = False
            Next

         Else

            ' A real combo choice disables free text, so only one source feeds the value.
            MultiInputTextGroupBox.Enabled = False
            'assign item textbox value to selected combobox item
            'set the combobox item isselected value to true

            If globalCurrentMyListviewItemsBrancH_.Item( _
               globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem). _
                 InputControlType = 5 Then

               ' Combo position 0 is the blank "no selection" entry, so the item list is offset by
               ' one: SelectedIndex 3 reads ComboBoxItems(2).
               globalCurrentMyListviewItemsBrancH_.Item( _
                  globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem). _
                  TextAndComboTextValue = globalCurrentMyListviewItemsBrancH_.Item( _
                      globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem).ComboBoxItems.Item( _
                      DataGridComboBox1.SelectedIndex - 1).Switch

            Else

               globalCurrentMyListviewItemsBrancH_.Item( _
                  globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem).TextValue = _
                      globalCurrentMyListviewItemsBrancH_.Item( _
                      globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem).ComboBoxItems.Item( _
                      DataGridComboBox1.SelectedIndex - 1).Switch

            End If

            globalCurrentMyListviewItemsBrancH_.Item( _
               globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem).ComboBoxItems.Item( _
                   DataGridComboBox1.SelectedIndex - 1).IsSelected = True

            LastCommandsListView.Items( _
                globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem).Checked = True

         End If

         ' Runs with the colour, exclusivity and command-string requests set above.
         ProcessLastCommandsListView()

      End If

      ' The suppress flag is set back to True after every event, so setting it to False silences
      ' exactly one SelectedIndexChanged.
      globalDataGridComboBox_1_ChangeD_ = True

   End Sub

   Private Sub DataGridComboBox1_KeyDown(ByVal sender As Object, _
       ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridComboBox1.KeyDown

      ' Up and Down suppress processing of the next index change, and Left and Right turn
      ' processing back on.
      If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
         globalDataGridComboBox_1_ChangeD_ = False
         DataGridComboBox1.Items.Clear()
      ElseIf e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
         globalDataGridComboBox_1_ChangeD_ = True
      End If

   End Sub

   Private Sub DataGridComboBox1_KeyUp(ByVal sender As Object, _
       ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridComboBox1.KeyUp
      If e.KeyCode = Keys.Enter Then
         globalFalseReturnPresS_ = False
         ExecuteCMD(Trim(CommandBox.Text), False)
      Else
         SelectAboveOrBelowCurrentlySelectedListviewItem(LastCommandsListView, e)

         If LastCommandsListView.SelectedItems.Count > 0 Then
            If LastCommandsListView.SelectedItems(0).Text = "Help" Then
               ExecuteHelp()
            End If
         End If

      End If

   End Sub
   Private Sub BrowseButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
       Handles BrowseButton.Click

      If globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem <> -1 Then
         ' BrowseDialogType 1 opens a file, 2 saves one and 3 picks a folder; any other value
         ' shows nothing. FileFilterString must be in the "description|pattern" form, or assigning
         ' Filter throws ArgumentException.
         If globalCurrentMyListviewItemsBrancH_.Item(globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem).BrowseDialogType = _
             1 Then
             'display open file dialog if appropriate and set text bo valsue to selected file name/ filepath
             OpenFileDialog1.Filter = globalCurrentMyListviewItemsBrancH_.Item(globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem). _
                FileFilterString
             OpenFileDialog1.ShowDialog()
             If OpenFileDialog1.FileName.Length > 0 Then
                 ' The modified flag is set before Text changes so that TextChanged saves the path
                 ' into the item and checks it.
                 globalMultiInputTextModifieD_ = True
                 globalBuildCommandStrinG_ = True
                 MultiInputText.Text = OpenFileDialog1.FileName
             End If
             ' Resetting after each use leaves FileName empty for the next use, so a cancelled
             ' dialog fails the length check and keeps the current text. The ShowDialog result
             ' itself is not checked.
             OpenFileDialog1.Reset()
         ElseIf globalCurrentMyListviewItemsBrancH_.Item(globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem).BrowseDialogType = _
             2 Then

             'display save file dialog if appropriate and set text bo valsue to selected file name/ filepath
             SaveFileDialog1.Filter = globalCurrentMyListviewItemsBrancH_.Item(globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem). _
                FileFilterString
             SaveFileDialog1.ShowDialog()
             If SaveFileDialog1.FileName.Length > 0 Then
                 globalMultiInputTextModifieD_ = True
                 globalBuildCommandStrinG_ = True
                 MultiInputText.Text = SaveFileDialog1.FileName
             End If
             SaveFileDialog1.Reset()

         ElseIf globalCurrentMyListviewItemsBrancH_.Item(globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem).BrowseDialogType = _
             3 Then
             'display folderbrowser dialog and set text bo valsue to selected file folder name/ filepath
             FolderBrowserDialog1.ShowDialog()
             If FolderBrowserDialog1.SelectedPath.Length > 0 Then
                 globalMultiInputTextModifieD_ = True
                 globalBuildCommandStrinG_ = True
                 MultiInputText.Text = FolderBrowserDialog1.SelectedPath
             End If
             FolderBrowserDialog1.Reset()
         End If

      End If

      ' Runs even when nothing is selected; it only acts on request flags already set.
      ProcessLastCommandsListView()

   End Sub

#End Region

#Region "Auto and Manual Autocomplete"

   Public Function ProcessAutocomplete() As Integer

      If globalEnableExecutionTracinG_ = True Then
         ExecutionTracingTextBox.Text = ExecutionTracingTextBox.Text & _
             " ProcessAutocomplete" & ControlChars.CrLf
      End If

      If globalEnableAutocompletE_ = True Then

         'show listbox popup below multiinputtextbox if there are matches

         'use ycoordinate as item height
         Dim pointsizeS_ As Int32 = (SystemFonts.DefaultFont.GetHeight() + 3)
         Dim iterationS As Int32

         If MultiInputText.Text.Length > 0 And MultiInputText.Focused = True Then

            AutocompleteListBox.Items.Clear()
            AutocompleteListBox.BeginUpdate()

            For iterationS = 0 To globalAutocompleteStorE_.Count - 1
               ' With Option Compare Text the prefix test ignores case, and entries the same
               ' length as the typed text are left out. For example, "c:\win" offers "C:\Windows"
               ' but not "C:\WIN".
               If Strings.Left(globalAutocompleteStorE_(iterationS), _
                   Len(MultiInputText.Text)) = MultiInputText.Text _
                   And globalAutocompleteStorE_(iterationS).Length <> MultiInputText.Text.Length _
                       Then
                  AutocompleteListBox.Items.Add(globalAutocompleteStorE_(iterationS))
               End If
            Next

            If AutocompleteListBox.Items.Count > 0 Then
               'adjust relatove poosition to parentizze
               AutocompleteListBox.Width = MultiInputText.Width
               'adjust absolute position to current viewaable
               AutocompleteListBox.Left = LastCommandsListViewGroupBox.Left + _
                   MultiInputTextGroupBox.Left + MultiInputText.Left
               ' The group box height terms cancel. Top is therefore the group box top plus the
               ' input group top plus the text box height plus 8, which places the list just below
               ' the text box.
               AutocompleteListBox.Top = LastCommandsListViewGroupBox.Height + _
                   LastCommandsListViewGroupBox.Top - (LastCommandsListViewGroupBox.Height - _
                       MultiInputTextGroupBox.Top) + MultiInputText.Height + _
                       8

               ' The list gets one row per match, up to seven rows. Eight or more matches show
               ' seven rows. Example: with 17-pixel rows, 5 matches give a height of 85.
               If AutocompleteListBox.Items.Count < 8 Then
                  AutocompleteListBox.Height = AutocompleteListBox.Items.Count * pointsizeS_
               Else
                  AutocompleteListBox.Height = 7 * pointsizeS_
               End If
               AutocompleteListBox.Visible = True
               AutocompleteListBox.BringToFront()
            Else
               AutocompleteListBox.Visible = False
            End If

            AutocompleteListBox.EndUpdate()
         Else
            AutocompleteListBox.Visible = False
         End If

      End If

   End Function

#End Region

#Region "Multi-input textbox"

   Private Sub MultiInputText_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
       Handles MultiInputText.GotFocus
      If globalEnableExecutionTracinG_ = True Then
         ExecutionTracingTextBox.Text = ExecutionTracingTextBox.Text & _
             " MultiInputText_GotFocus" & ControlChars.CrLf
      End If
      ProcessCutCopyPasteStates()

   End Sub

   Private Sub MultiInputText_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
       Handles MultiInputText.LostFocus
      If globalEnableExecutionTracinG_ = True Then
         ExecutionTracingTextBox.Text = ExecutionTracingTextBox.Text & _
             " MultiInputText_LostFocus" & ControlChars.CrLf
      End If
      ' This is skipped when focus moved into the list box. Running it here would hide the list,
      ' because the text box is no longer focused, before the pick registers.
      If AutocompleteListBox.Focused = False Then
         ProcessAutocomplete()
      End If
      ProcessCutCopyPasteStates()

   End Sub

   Private Sub MultiInputText_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
       Handles MultiInputText.TextChanged
      If globalEnableExecutionTracinG_ = True Then
         ExecutionTracingTextBox.Text = ExecutionTracingTextBox.Text & _
             " MultiInputText_TextChanged" & ControlChars.CrLf
      End If
      ' Autocomplete runs only for edits, not for text set while the processed flag is on.
      If globalMultiInputTextModifieD_ = True And _
          globalMultiInputTextProcesseD_ = False Then
         ProcessAutocomplete()
      End If
      'build command string if text has been modified (i.e. not key down or multiinputtext function)
      If globalMultiInputTextKeyDowN_ = False And _
        globalMultiinputTextNoProcessinG_ = False Then

         ' Saving is skipped for text set during key-down handling or while processing is turned
         ' off.
         Dim singleCheckBoxListviewItemUncheckeD_ As Boolean = False

         If LastCommandsListView.SelectedItems.Count > 0 Then
            globalLastListviewModifiedItemIndeX_ = LastCommandsListView.SelectedItems(0).Index
         End If

         If globalMultiInputTextModifieD_ = True And _
             globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem >= 0 And _
             MultiInputText.Visible = True Then
             'save textbox data into appropriate item listview collection
             'check last comamdns listview item if text box null to not null
             If globalCurrentMyListviewItemsBrancH_.Item(globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem).InputControlType = _
                 6 Then

                 ' Type 6 stores the text into CheckboxAndTextboxValue and ticks the checkbox once
                 ' the text is non-empty. Emptying the text does not untick it here.
                 globalCurrentMyListviewItemsBrancH_.Item(globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem). _
                    CheckboxAndTextboxValue = Trim(MultiInputText.Text)

                 If InputCheckBox.Checked = False And MultiInputText.Text.Length > 0 Then
                     InputCheckBox.Checked = True
                     globalCallFromMultiInputTextChangeD_ = True
                     ProcessInputCheckBox(False)
                     globalCallFromMultiInputTextChangeD_ = False
                 End If

             Else
                 If globalCurrentMyListviewItemsBrancH_.Item(globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem). _
                    InputControlType = 5 Then

                     If DataGridComboBox1.SelectedIndex <> 0 Then

                         globalDataGridComboBox_1_ChangeD_ = False
                         ' Clearing the combo flag first makes SelectedIndexChanged skip its
                         ' processing for this one change. Without it, resetting the combo to its
                         ' blank entry would wipe the text value and uncheck the item that the
                         ' typing is about to check.
                         DataGridComboBox1.SelectedIndex = 0

                     End If

                     ' Type 5 also stores the same trimmed text into TextValue below.
                     globalCurrentMyListviewItemsBrancH_.Item(globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem). _
                        TextAndComboTextValue = Trim(MultiInputText.Text)

                 End If

                 globalCurrentMyListviewItemsBrancH_.Item(globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem).TextValue = _
                     Trim(MultiInputText.Text)

                 ' This flag marks the Checked changes below as coming from typing, so the
                 ' item-checked handler does not treat them as clicks.
                 globalCallFromMultiInputTextChangeD_ = True

                 ' Non-empty text checks the item and empty text unchecks it, keeping the listview
                 ' in step with the stored value.
                 If Len(MultiInputText.Text) > 0 And _
                     LastCommandsListView.Items(globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem).Checked _
                     = False Then
                     LastCommandsListView.Items(globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem).Checked _
                         = True

                     globalCurrentMyListviewItemsBrancH_.Item(globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem).IsCheckedInListview = True

                     singleCheckBoxListviewItemUncheckeD_ = True

                 ElseIf Len(MultiInputText.Text) = 0 And _
                     LastCommandsListView.Items(globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem).Checked _
                     = True Then
                     'set check state of singlecheckbox listview item to unchecked
                     LastCommandsListView.Items(globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem).Checked _
                         = False

                     globalCurrentMyListviewItemsBrancH_.Item(globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem).IsCheckedInListview = False

                     singleCheckBoxListviewItemUncheckeD_ = True

                 End If

                 globalCallFromMultiInputTextChangeD_ = False

                 ProcessListviewItemFlags()

             End If
             ProcessSharedItems(globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem, True)
            globalBuildCommandStrinG_ = True

         ElseIf globalMultiInputTextProcesseD_ = True Then

             globalBuildCommandStrinG_ = True

         End If

      End If

      ' Both flags are reset after every change, so the next change counts as a user edit unless a
      ' caller sets them first.
      globalMultiInputTextModifieD_ = True
      globalMultiInputTextProcesseD_ = False

      ProcessCutCopyPasteStates()

   End Sub

#End Region

End Class
