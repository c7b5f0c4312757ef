' Manages the rightmost "last commands" list view and its three input controls (a multi-line text
' box, a check box and a combo box), plus the cascade of command list views that leads to it.
' ExposeAndPopulateNextListview fills the list view at a given depth from the current branch of
' the item tree. At depth 7 it calls ExpandLastListview to dock and size the last group. The input
' handlers write the user's values into globalCurrentMyListviewItemsBranch_, keep each row's check
' mark in step, and raise the shared request flags (globalBuildCommandString_,
' globalProcessItemsColors_, globalProcessItemsExclusivity_). ProcessLastCommandsListView then
' performs and clears those requests, rebuilding the command text through BuildCommandString. Many
' global "call from" booleans are raised around programmatic control changes so that re-entrant
' event handlers can tell where a change came from.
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

   ''' <summary>
   ''' Walks the rows of listView_ by index and uses the same index into
   ''' globalCurrentMyListviewItemsBranch_, so the rows and branch entries must match in order and
   ''' count. Each entry that is not read-only is unchecked and has its three stored values blanked.
   ''' Read-only entries keep their values. Combo selections are cleared for every entry.
   ''' ProcessSharedItems runs for every index.
   ''' </summary>
   Function ResetListView(ByVal listView_ As ListView, _
       ByVal supplementaryData_ As MyListviewItemsStruct) As Integer

        For iterationS As Integer = 0 To listView_.Items.Count - 1
            'see if checked state of selected listview item is false
            'set it to false if it's not, reset corresponding items in collection
            'also reset item data values
            If globalCurrentMyListviewItemsBranch_.Item(iterationS).IsReadOnly = False Then
                ProcessListviewItemFlags()

                ' Setting Checked raises the list view's item-check event while the assignment
                ' runs, so the flag is held True only around that one line, letting the handler
                ' recognise a reset.
                globalCallFromResetListView_ = True
                listView_.Items(iterationS).Checked = False
                globalCallFromResetListView_ = False

                ' Both check states are cleared: IsChecked and IsCheckedInListview.
                ' ExposeAndPopulateNextListview restores a row's check from IsCheckedInListview
                ' when the list is rebuilt.
                globalCurrentMyListviewItemsBranch_.Item(iterationS).IsChecked = False
                globalCurrentMyListviewItemsBranch_.Item(iterationS).IsCheckedInListview = _
                    False

                globalCurrentMyListviewItemsBranch_.Item(iterationS).TextValue = ""

                globalCurrentMyListviewItemsBranch_.Item(iterationS).TextAndComboTextValue = _
                    ""

                globalCurrentMyListviewItemsBranch_.Item(iterationS).CheckboxAndTextboxValue = _
                    ""

            End If

            ' This runs for read-only entries too, so after a reset no combo option of any entry
            ' is marked as selected.
            If globalCurrentMyListviewItemsBranch_.Item(iterationS).ComboBoxItems.Count > 0 Then
                For comboBoxiterations As Integer = 0 To globalCurrentMyListviewItemsBranch_.Item( _
                    iterationS).ComboBoxItems.Count - 1
                    globalCurrentMyListviewItemsBranch_.Item(iterationS).ComboBoxItems.Item( _
                    comboBoxiterations).IsSelected = False
                Next

            End If

            ' The second argument True matches the call the text-changed handler makes after
            ' storing a value. Population calls it with False instead.
            ProcessSharedItems(iterationS, True)
        Next
    End Function
    ''' <summary>
    ''' Checks the text box first, then the check box, then the combo box, and focuses the first one
    ''' whose group box is both visible and enabled. If none qualifies, focus stays where it is.
    ''' </summary>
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
    ''' <summary>
    ''' Does the follow-up work that handlers requested through the shared flags, in a fixed order:
    ''' load tree data into controls, apply exclusivity, apply colors, then rebuild the command
    ''' text. The exclusivity step also needs globalEnableSwitchExclusivityProcessing_. Colors and
    ''' the command text are therefore computed after any exclusivity change. Callers raise flags
    ''' first and then call this.
    ''' </summary>
    Function ProcessLastCommandsListView(Optional ByVal buildCommandString_ As Boolean = False, _
        Optional ByVal processColors_ As Boolean = False, _
        Optional ByVal processExclusivity_ As Boolean = False, _
        Optional ByVal loadItemDataFromTreeIntoControls_ As Boolean = False, _
        Optional ByVal execute_ As Boolean = False) As Integer

        If globalEnableExecutionTracing_ = True Then
            ExecutionTracingTextBox.Text = ExecutionTracingTextBox.Text & _
                " ProcessLastCommandsListView" & ControlChars.CrLf
        End If
        'if is currently selected parent listview item on last commands listview or
        'parentitem control values into child controls
        If structures.globalLoadItemDataFromTreeIntoControls_ = True Then
            LoadListviewItemDataFromTreeIntoControls(LastCommandsListView, _
                InputCheckGroupBox, MultiInputText, LastCommandsListViewItemCustomData_)
        End If

        If structures.globalProcessItemsExclusivity_ = True And _
            structures.globalEnableSwitchExclusivityProcessing_ = True Then
            'if neccessary set switch exclusivity
            ProcessCurrentlySelectedLisviewItemExclusivity(LastCommandsListView, _
                True, LastCommandsListViewItemCustomData_)
        End If

        If structures.globalProcessItemsColors_ = True Then
            ProcessLastListviewItemsColors(LastCommandsListView, _
                LastCommandsListViewItemCustomData_)
        End If

        If structures.globalBuildCommandString_ = True Then
            ' The call is made for its work with CommandBox, which BuildCommandString passes to
            ' ColourFormatToCommandTextBox. The local holding the returned string is not read.
            Dim tempStringvar As String = BuildCommandString()
        End If

        ' The flags are cleared only after all checks, so each raised flag causes exactly one
        ' pass. Clearing them earlier would skip the work.
        globalLoadItemDataFromTreeIntoControls_ = False
        globalProcessItemsColors_ = False
        globalProcessItemsExclusivity_ = False
        globalBuildCommandString_ = False

        ' Executes only when CommandBox holds text. globalFalseReturnPress_ is reset first, as the
        ' Enter-key handlers also do before ExecuteCMD.
        If execute_ = True And Len(CommandBox.Text) > 0 Then
            globalFalseReturnPress_ = False
            ExecuteCMD(CommandBox.Text, False)
        End If

    End Function
    ''' <summary>
    ''' Mirrors InputCheckBox into the last list view. When the box is checked and the branch has a
    ''' current item, the selected row and its stored IsChecked are set. Otherwise the row at
    ''' CurrentlySelectedItem is unchecked. The checked path uses the selected row's index and the
    ''' other path uses CurrentlySelectedItem, so both must name the same row.
    ''' </summary>
    Function ProcessInputCheckBox(ByVal toggle_ As Boolean) As Integer

        If InputCheckBox.Checked = True And _
          globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem >= 0 Then

            globalCurrentMyListviewItemsBranch_.Item(LastCommandsListView.SelectedItems(0).Index).IsChecked = True
            LastCommandsListView.SelectedItems(0).Checked = True

        Else
            LastCommandsListView.Items(globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem).Checked = _
                False

        End If

    End Function
    ''' <summary>
    ''' Enter runs the trimmed command. Any other key goes to
    ''' SelectAboveOrBelowCurrentlySelectedListviewItem, so arrow keys can move the last list view's
    ''' selection while focus stays on the check box. If that lands on the row titled "Help", the
    ''' help is shown.
    ''' </summary>
    Private Sub InputCheckBox_KeyUp(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyEventArgs) Handles InputCheckBox.KeyUp
        If e.KeyCode = Keys.Enter Then
            globalFalseReturnPress_ = False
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
    Private Sub InputCheckBox_CheckedChanged(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles InputCheckBox.CheckedChanged

        ' Skipped when the list view's own item-check handler changed the box, which prevents a
        ' loop of check box to list view back to check box.
        If globalCallFromLastCommandsListViewItemChecked_ = False Then

            If LastCommandsListView.SelectedItems.Count > 0 Then
                globalLastListviewModifiedItemIndex_ = LastCommandsListView.SelectedItems(0).Index
            End If

            ' Clearing or hiding controls and clearing the selection also change the box. Those
            ' programmatic changes must not be written back into the list view.
            If globalCallFromClearAndHideInputControls_ = False And globalCallFromClearSelected_ = _
                    False Then
                ProcessInputCheckBox(False)
            End If

        End If
    End Sub
    ''' <summary>
    ''' Loads slots 1 to 7 of globalListviewArray_ with the data branch each list view shows, then
    ''' collects all slots into one CommandStructArray and returns the text that
    ''' ColourFormatToCommandTextBox builds from it. Slot n is reached from the tree root by
    ''' following the selected index at depths 1 to n-1. For example, with selections 2 at depth 1
    ''' and 0 at depth 2, slot 3 is root.Item(2).SubListviewItems.Item(0).SubListviewItems.
    ''' </summary>
    Function BuildCommandString() As String

      If globalEnableExecutionTracing_ = True Then
         ExecutionTracingTextBox.Text = ExecutionTracingTextBox.Text & _
             " BuildCommandString" & ControlChars.CrLf
      End If

      ' Slot 1 is always the root of the current tree, whether or not the first list view has
      ' rows.
      globalListviewArray_.Item(1).SupplementaryDataForItems = currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_)

      ' An empty list view gets a fresh empty MyListviewItemsStruct, so its level adds nothing to
      ' the command. A non-empty one requires every earlier depth's selected index to be a valid
      ' index.
      If CommandsListView2.Items.Count > 0 Then
         globalListviewArray_.Item(2).SupplementaryDataForItems = _
             currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item( _
             globalCommandsListviewCurrentlySelected_(1)).SubListviewItems
      Else
         globalListviewArray_.Item(2).SupplementaryDataForItems = _
             New MyListviewItemsStruct
      End If

      If CommandsListView3.Items.Count > 0 Then
         globalListviewArray_.Item(3).SupplementaryDataForItems = _
             currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item( _
             globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item( _
             globalCommandsListviewCurrentlySelected_(2)).SubListviewItems
      Else
         globalListviewArray_.Item(3).SupplementaryDataForItems = _
             New MyListviewItemsStruct
      End If

      If CommandsListView4.Items.Count > 0 Then
         globalListviewArray_.Item(4).SupplementaryDataForItems = _
             currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item( _
             globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item( _
             globalCommandsListviewCurrentlySelected_(2)).SubListviewItems.Item( _
             globalCommandsListviewCurrentlySelected_(3)).SubListviewItems
      Else
         globalListviewArray_.Item(4).SupplementaryDataForItems = _
             New MyListviewItemsStruct
      End If

      If CommandsListView5.Items.Count > 0 Then
         globalListviewArray_.Item(5).SupplementaryDataForItems = _
             currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item( _
             globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item( _
             globalCommandsListviewCurrentlySelected_(2)).SubListviewItems.Item( _
             globalCommandsListviewCurrentlySelected_(3)).SubListviewItems.Item( _
             globalCommandsListviewCurrentlySelected_(4)).SubListviewItems
      Else
         globalListviewArray_.Item(5).SupplementaryDataForItems = _
             New MyListviewItemsStruct
      End If

      If CommandsListView6.Items.Count > 0 Then
         globalListviewArray_.Item(6).SupplementaryDataForItems = _
             currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item( _
             globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item( _
             globalCommandsListviewCurrentlySelected_(2)).SubListviewItems.Item( _
             globalCommandsListviewCurrentlySelected_(3)).SubListviewItems.Item( _
             globalCommandsListviewCurrentlySelected_(4)).SubListviewItems.Item( _
             globalCommandsListviewCurrentlySelected_(5)).SubListviewItems
      Else
         globalListviewArray_.Item(6).SupplementaryDataForItems = New MyListviewItemsStruct
      End If

      ' The last level takes globalCurrentMyListviewItemsBranch_, the branch most recently loaded
      ' by ExposeAndPopulateNextListview, instead of walking the tree again.
      If LastCommandsListView.Items.Count > 0 Then
         globalListviewArray_.Item(7).SupplementaryDataForItems = globalCurrentMyListviewItemsBranch_
      Else
         globalListviewArray_.Item(7).SupplementaryDataForItems = New MyListviewItemsStruct
      End If

      Dim tempStructureCommandReturned As CommandStructArray = _
          CollectAllListViewData(globalListviewArray_)

      Return ColourFormatToCommandTextBox("", tempStructureCommandReturned, _
          CommandBox)

   End Function
   ''' <summary>
   ''' Fills the list view at dept_ from the branch under the selection at previousDept_, hides and
   ''' clears the deeper views, and shows the group only if it received rows. Where allowed, it
   ''' re-selects the branch's stored CurrentlySelectedItem. Depth 7 is the last commands list view,
   ''' and it keeps CommandBox, hides from previousDept_+1 and docks via ExpandLastListview.
   ''' globalCallFromExposeAndPopulateNextListview_ is True while rows are added and selected, so
   ''' handlers can ignore these programmatic changes.
   ''' </summary>
   Private Function ExposeAndPopulateNextListview(ByVal dept_ As Integer, _
       ByVal previousDept_ As Integer, _
       Optional ByVal setCurrentlySelected_ As Boolean = True) As Integer

      CaptureAutocomplete()

      ' Row prefixes mark the input kind: "<--" for InputControlType 2 and "<--> " for type 6, the
      ' check-box-plus-text type. For example, a type 2 item named Path is shown as "<--Path".
      Dim childLabel_ As String = "<--"
      Dim singleCheckBoxChild_ As String = "<--> "
      Dim iterationS As Integer

      Dim lastListViewBool_ As Boolean

      If dept_ = 7 Then
         lastListViewBool_ = True
      Else
         lastListViewBool_ = False
      End If

      ' The category label is set only at depth 1, from tree index 0 to 7. Any other index leaves
      ' the label unchanged.
      If dept_ = 1 Then
         'show command type label
         Select Case globalCurrentMyListviewTreeIndex_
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
      If lastListViewBool_ = True Then
         ' For the last level, only the levels after previousDept_ are hidden, so
         ' ExpandLastListview can dock the last group against the deepest level still shown.
         For iterationS = previousDept_ + 1 To globalListviewArray_.Count - 1
            globalListviewArray_.GroupBox(iterationS).Visible = False
            globalListviewArray_.Item(iterationS).Listview_.Clear()
         Next
      Else
         For iterationS = dept_ + 1 To globalListviewArray_.Count
            globalListviewArray_.GroupBox(iterationS).Visible = False
            globalListviewArray_.Item(iterationS).Listview_.Clear()
         Next
      End If

      If lastListViewBool_ = False Then
         CommandBox.Text = ""
      End If

      globalCallFromExposeAndPopulateNextListview_ = True
      ' Marks this depth as having no previous selection before its rows are rebuilt.
      globalCommandsListviewPreviouslySelected_(dept_) = -1
      'find current super-parent that has supplied subitem control values
      globalCurrentMyListviewItemsBranch_ = _
          GetCurrentMyListviewItemTreeLevel(previousDept_ + 1)

      ' BeginUpdate and EndUpdate hold repainting until all rows and checks are in place.
      globalListviewArray_.Item(dept_).Listview_.BeginUpdate()

      'redraw existing subitem with all items as unchecked (i.e. clear)
      globalListviewArray_.Item(dept_).Listview_.Clear()

      If lastListViewBool_ = True Then
         ' ExpandLastListview reads which earlier group boxes are Visible, so it must run after
         ' the deeper groups were hidden above.
         ExpandLastListview()
      End If

      'enable user input control for listview item
      For iterationS = 0 To globalCurrentMyListviewItemsBranch_.Count - 1

         ' Population passes False here, while the reset and text-change paths pass True.
         ProcessSharedItems(iterationS, False)

         'populate listview with horizontal bmp images
         If globalCurrentMyListviewItemsBranch_.Item(iterationS).InputControlType = 2 Then
             globalListviewArray_.Item(dept_).Listview_.Items.Add(childLabel_ + _
                 globalCurrentMyListviewItemsBranch_.Item(iterationS).NameText)
         ElseIf _
             globalCurrentMyListviewItemsBranch_.Item(iterationS).InputControlType = 6 Then
             globalListviewArray_.Item(dept_).Listview_.Items.Add(singleCheckBoxChild_ + _
                 globalCurrentMyListviewItemsBranch_.Item( _
                 iterationS).NameText)
         Else
             globalListviewArray_.Item(dept_).Listview_.Items.Add( _
                globalCurrentMyListviewItemsBranch_.Item(iterationS).NameText)
         End If

         If globalCurrentMyListviewItemsBranch_.Item(iterationS).IsRequired = True Then

             ' Required items are drawn in bold 8-point sans serif, so they stand out from
             ' optional ones.
             globalListviewArray_.Item(dept_).Listview_.Items(iterationS).Font = New _
               Drawing.Font(Drawing.FontFamily.GenericSansSerif, 8, FontStyle.Bold)

         End If

         ' A stored check is restored and also requests a command rebuild. Only in the last list
         ' view are the other rows explicitly unchecked.
         If globalCurrentMyListviewItemsBranch_.Item(iterationS).IsCheckedInListview = True _
             Then

             globalListviewArray_.Item(dept_).Listview_.Items(iterationS).Checked = True
             globalBuildCommandString_ = True

         ElseIf lastListViewBool_ = True Then

             globalListviewArray_.Item(dept_).Listview_.Items(iterationS).Checked = False

         End If

      Next

      globalListviewArray_.Item(dept_).Listview_.EndUpdate()

      If lastListViewBool_ = True Then
         ' After ExpandLastListview has moved and widened it, the last group is raised above any
         ' sibling controls it now overlaps.
         globalListviewArray_.GroupBox(dept_).BringToFront()
      End If

      If globalListviewArray_.Item(dept_).Listview_.Items.Count > 0 Then
         globalListviewArray_.GroupBox(dept_).Visible = True
      Else
         globalListviewArray_.GroupBox(dept_).Visible = False
      End If

      ' The stored selection is restored only when one exists, the list has rows and the caller
      ' asked for it. CurrentlySelectedItem must then be below the row count. Otherwise this depth
      ' is recorded as having no selection (-1).
      If globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem <> -1 And _
         globalListviewArray_.Item(dept_).Listview_.Items.Count > 0 And _
         setCurrentlySelected_ = True Then
         'select the last item in the current listview
         globalListviewArray_.Item(dept_).Listview_.EnsureVisible( _
               globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem)
         globalListviewArray_.Item(dept_).Listview_.Items( _
               globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem).Selected = True

      Else
         'show no listview items are currently selected

         globalCommandsListviewCurrentlySelected_(dept_) = -1

      End If

      globalCallFromExposeAndPopulateNextListview_ = False

      If lastListViewBool_ = True Then
         ' Colors for the last level are only requested here. The next ProcessLastCommandsListView
         ' call applies them.
         globalProcessItemsColors_ = True
      End If
      'this ensures autocomplete listbox (hidden) doesn't come to front. Just used as a hack
      ToolStripPanel1.BringToFront()

   End Function
   ''' <summary>
   ''' Finds the deepest visible group from depth 6 down to 1, places the last group at its right
   ''' edge and stretches it to the form's client width plus one. It then sizes the input controls.
   ''' For example, with client width 1200 and group 3 ending at 700, the last group gets Left 700
   ''' and Width 501, and since 3 is below 4 the input boxes are 400 wide.
   ''' </summary>
   Function ExpandLastListview() As Integer

      Dim tempint As Integer
      Dim tempint2 As Integer
      Dim iterationS As Integer

      For iterationS = 6 To 1 Step -1
         If globalListviewArray_.GroupBox(iterationS).Visible = True Then
            tempint = Me.ClientRectangle.Width - _
               globalListviewArray_.GroupBox(iterationS).Right
            LastCommandsListViewGroupBox.Left = _
               globalListviewArray_.GroupBox(iterationS).Right
            LastCommandsListViewGroupBox.Width = tempint + 1
            LastCommandsListView.Width = LastCommandsListViewGroupBox.Width - _
                  globalControlsRightmargin_
            Exit For
         End If
      Next

      ' If no group is visible, the loop finishes with iterationS at 0, which also takes this
      ' fixed-width branch.
      If iterationS < 4 Then

         tempint2 = 400

         MultiInputTextGroupBox.Width = tempint2
         MultiInputText.Width = MultiInputTextGroupBox.Width - _
             globalControlsRightmargin_
         InputCheckGroupBox.Width = tempint2
         DataGridComboBox1GroupBox.Width = tempint2
         DataGridComboBox1.Width = DataGridComboBox1GroupBox.Width - _
             globalControlsRightmargin_

      Else

         ' From depth 4 on, the input boxes follow the last group's width minus the shared right
         ' margin.
         MultiInputTextGroupBox.Width = LastCommandsListViewGroupBox.Width - _
            globalControlsRightmargin_
         MultiInputText.Width = MultiInputTextGroupBox.Width - _
             globalControlsRightmargin_
         InputCheckGroupBox.Width = LastCommandsListViewGroupBox.Width - _
             globalControlsRightmargin_
         DataGridComboBox1GroupBox.Width = LastCommandsListViewGroupBox.Width - _
             globalControlsRightmargin_
         DataGridComboBox1.Width = DataGridComboBox1GroupBox.Width - _
             globalControlsRightmargin_

      End If

      ' The browse button is kept flush with the right edge of the text box after any resize.
      BrowseButton.Left = MultiInputText.Right - BrowseButton.Width

   End Function

   ''' <summary>
   ''' Index 0 of the combo is the "no selection" entry, and index k above 0 maps to
   ''' ComboBoxItems(k-1). A change is processed only while globalDataGridComboBox_1_ChangeD_ is
   ''' True. Because the flag is set back to True at the end, a suppression set by KeyDown or the
   ''' text-changed handler lasts for exactly one change event.
   ''' </summary>
   Private Sub DataGridComboBox1_SelectedIndexChanged(ByVal sender As Object, _
       ByVal e As System.EventArgs) Handles DataGridComboBox1.SelectedIndexChanged

      If LastCommandsListView.SelectedItems.Count > 0 Then
         'this variable is needed to ensure last modified item isn't highlighted
         'subsequently
         globalLastListviewModifiedItemIndex_ = _
             globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem
      End If

      If globalDataGridComboBox_1_ChangeD_ = True Then
         'trigger events
         globalProcessItemsColors_ = True
         globalProcessItemsExclusivity_ = True
         globalBuildCommandString_ = True

         'only trigger change if from 'no selection' to something else
         If DataGridComboBox1.SelectedIndex = 0 Then

            ' Going back to "no selection" re-enables typing. For type 5 (text or combo), the
            ' typed text becomes the value, or the row is unchecked if there is none. Other types
            ' lose their value and both check states.
            MultiInputTextGroupBox.Enabled = True

            If globalCurrentMyListviewItemsBranch_.Item( _
               globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem).InputControlType = 5 _
                 And Len(MultiInputText.Text) > 0 Then

               globalCurrentMyListviewItemsBranch_.Item( _
                   globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem). _
                   TextAndComboTextValue = MultiInputText.Text

            ElseIf globalCurrentMyListviewItemsBranch_.Item( _
               globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem).InputControlType = 5 _
                 And Len(MultiInputText.Text) = 0 Then

               globalCurrentMyListviewItemsBranch_.Item( _
                   globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem). _
                   TextAndComboTextValue = ""
               LastCommandsListView.Items( _
                   globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem).Checked = False

            Else

               globalCurrentMyListviewItemsBranch_.Item( _
                  globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem).TextValue = ""

               LastCommandsListView.Items( _
                   globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem).Checked = False

               globalCurrentMyListviewItemsBranch_.Item( _
                  globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem).IsChecked = False

            End If
            'deselect all combo items as no combo box item has been selected for this
            'item in collection

            For comboitemcountS As Integer = 0 To globalCurrentMyListviewItemsBranch_.Item( _
                globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem).ComboBoxItems.Count - 1
               globalCurrentMyListviewItemsBranch_.Item( _
                  globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem).ComboBoxItems.Item( _
                      comboitemcountS).IsSelected = False
            Next

         Else

            ' A real option disables typing and stores the option's Switch as the value:
            ' TextAndComboTextValue for type 5, otherwise TextValue. It also marks that option
            ' selected and checks the row. For example, SelectedIndex 3 stores
            ' ComboBoxItems(2).Switch.
            MultiInputTextGroupBox.Enabled = False
            'assign item textbox value to selected combobox item
            'set the combobox item isselected value to true

            If globalCurrentMyListviewItemsBranch_.Item( _
               globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem). _
                 InputControlType = 5 Then

               globalCurrentMyListviewItemsBranch_.Item( _
                  globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem). _
                  TextAndComboTextValue = globalCurrentMyListviewItemsBranch_.Item( _
                      globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem).ComboBoxItems.Item( _
                      DataGridComboBox1.SelectedIndex - 1).Switch

            Else

               globalCurrentMyListviewItemsBranch_.Item( _
                  globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem).TextValue = _
                      globalCurrentMyListviewItemsBranch_.Item( _
                      globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem).ComboBoxItems.Item( _
                      DataGridComboBox1.SelectedIndex - 1).Switch

            End If

            globalCurrentMyListviewItemsBranch_.Item( _
               globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem).ComboBoxItems.Item( _
                   DataGridComboBox1.SelectedIndex - 1).IsSelected = True

            LastCommandsListView.Items( _
                globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem).Checked = True

         End If

         ' Called with no arguments, so the flags raised above drive the colors, exclusivity and
         ' rebuild passes. No execution happens.
         ProcessLastCommandsListView()

      End If

      ' This is reached on every change, processed or not, so processing is on again for the next
      ' event.
      globalDataGridComboBox_1_ChangeD_ = True

   End Sub

   Private Sub DataGridComboBox1_KeyDown(ByVal sender As Object, _
       ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridComboBox1.KeyDown

      ' Up and Down suppress the next change and empty the combo's items. Left and Right turn
      ' change processing back on.
      If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
         globalDataGridComboBox_1_ChangeD_ = False
         DataGridComboBox1.Items.Clear()
      ElseIf e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
         globalDataGridComboBox_1_ChangeD_ = True
      End If

   End Sub

   Private Sub DataGridComboBox1_KeyUp(ByVal sender As Object, _
       ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridComboBox1.KeyUp
      ' Works the same way as the check box's KeyUp: Enter runs the command, and other keys move
      ' the last list view's selection and open help on the "Help" row.
      If e.KeyCode = Keys.Enter Then
         globalFalseReturnPress_ = False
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

      ' The dialog kind comes from the current item's BrowseDialogType: 1 opens a file, 2 saves a
      ' file and 3 picks a folder. The file filter comes from the item's FileFilterString.
      If globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem <> -1 Then
         If globalCurrentMyListviewItemsBranch_.Item(globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem).BrowseDialogType = _
             1 Then
             'display open file dialog if appropriate and set text bo valsue to selected file name/ filepath
             OpenFileDialog1.Filter = globalCurrentMyListviewItemsBranch_.Item(globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem). _
                FileFilterString
             OpenFileDialog1.ShowDialog()
             If OpenFileDialog1.FileName.Length > 0 Then
                 ' Both flags are raised before Text is assigned, so the text-changed handler
                 ' treats the chosen path as a user edit and stores it into the item.
                 globalMultiInputTextModified_ = True
                 globalBuildCommandString_ = True
                 MultiInputText.Text = OpenFileDialog1.FileName
             End If
             ' Reset also empties FileName, so a dialog canceled on a later click leaves an empty
             ' name and is ignored by the length test.
             OpenFileDialog1.Reset()
         ElseIf globalCurrentMyListviewItemsBranch_.Item(globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem).BrowseDialogType = _
             2 Then

             'display save file dialog if appropriate and set text bo valsue to selected file name/ filepath
             SaveFileDialog1.Filter = globalCurrentMyListviewItemsBranch_.Item(globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem). _
                FileFilterString
             SaveFileDialog1.ShowDialog()
             If SaveFileDialog1.FileName.Length > 0 Then
                 globalMultiInputTextModified_ = True
                 globalBuildCommandString_ = True
                 MultiInputText.Text = SaveFileDialog1.FileName
             End If
             SaveFileDialog1.Reset()

         ElseIf globalCurrentMyListviewItemsBranch_.Item(globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem).BrowseDialogType = _
             3 Then
             'display folderbrowser dialog and set text bo valsue to selected file folder name/ filepath
             FolderBrowserDialog1.ShowDialog()
             If FolderBrowserDialog1.SelectedPath.Length > 0 Then
                 globalMultiInputTextModified_ = True
                 globalBuildCommandString_ = True
                 MultiInputText.Text = FolderBrowserDialog1.SelectedPath
             End If
             FolderBrowserDialog1.Reset()
         End If

      End If

      ' Runs even when nothing was chosen or no item is selected. It then only acts on flags that
      ' are already pending.
      ProcessLastCommandsListView()

   End Sub

#End Region

#Region "Auto and Manual Autocomplete"

   ''' <summary>
   ''' Suggests stored entries that start with the typed text and are longer than it, so an exact
   ''' match is not offered. Option Compare Text makes the prefix test case-insensitive. For
   ''' example, "C:\Te" matches "C:\Temp" and "c:\test" but not "C:\Te". The list is shown only
   ''' while the text box has text and focus, and hidden otherwise.
   ''' </summary>
   Public Function ProcessAutocomplete() As Integer

      If globalEnableExecutionTracing_ = True Then
         ExecutionTracingTextBox.Text = ExecutionTracingTextBox.Text & _
             " ProcessAutocomplete" & ControlChars.CrLf
      End If

      If globalEnableAutocomplete_ = True Then

         'show listbox popup below multiinputtextbox if there are matches

         'use ycoordinate as item height
         Dim pointsizes_ As Int32 = (SystemFonts.DefaultFont.GetHeight() + 3)
         Dim iterationS As Int32

         If MultiInputText.Text.Length > 0 And MultiInputText.Focused = True Then

            AutocompleteListBox.Items.Clear()
            AutocompleteListBox.BeginUpdate()

            For iterationS = 0 To globalAutocompleteStore_.Count - 1
               If Strings.Left(globalAutocompleteStore_(iterationS), _
                   Len(MultiInputText.Text)) = MultiInputText.Text _
                   And globalAutocompleteStore_(iterationS).Length <> MultiInputText.Text.Length _
                       Then
                  AutocompleteListBox.Items.Add(globalAutocompleteStore_(iterationS))
               End If
            Next

            If AutocompleteListBox.Items.Count > 0 Then
               'adjust relatove poosition to parentizze
               AutocompleteListBox.Width = MultiInputText.Width
               'adjust absolute position to current viewaable
               AutocompleteListBox.Left = LastCommandsListViewGroupBox.Left + _
                   MultiInputTextGroupBox.Left + MultiInputText.Left
               ' This simplifies to the last group's Top plus the text group's Top plus the text
               ' box height plus 8, placing the list just under the text box in form coordinates.
               AutocompleteListBox.Top = LastCommandsListViewGroupBox.Height + _
                   LastCommandsListViewGroupBox.Top - (LastCommandsListViewGroupBox.Height - _
                       MultiInputTextGroupBox.Top) + MultiInputText.Height + _
                       8

               ' The height grows with the rows up to 7. Eight or more matches show 7 rows and
               ' scroll.
               If AutocompleteListBox.Items.Count < 8 Then
                  AutocompleteListBox.Height = AutocompleteListBox.Items.Count * pointsizes_
               Else
                  AutocompleteListBox.Height = 7 * pointsizes_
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
      If globalEnableExecutionTracing_ = True Then
         ExecutionTracingTextBox.Text = ExecutionTracingTextBox.Text & _
             " MultiInputText_GotFocus" & ControlChars.CrLf
      End If
      ' Refreshes the cut, copy and paste states whenever the text box takes focus.
      ProcessCutCopyPasteStates()

   End Sub

   Private Sub MultiInputText_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
       Handles MultiInputText.LostFocus
      If globalEnableExecutionTracing_ = True Then
         ExecutionTracingTextBox.Text = ExecutionTracingTextBox.Text & _
             " MultiInputText_LostFocus" & ControlChars.CrLf
      End If
      ' No refresh when focus moved into the suggestion list, so a click on a suggestion still
      ' finds the list shown. Otherwise ProcessAutocomplete re-checks its conditions and can hide
      ' the list.
      If AutocompleteListBox.Focused = False Then
         ProcessAutocomplete()
      End If
      ProcessCutCopyPasteStates()

   End Sub

   ''' <summary>
   ''' This is the main write-back path for typed text. Autocomplete runs only for a modification
   ''' that was not already processed. Storing runs only when neither the key-down flag nor the
   ''' no-processing flag is set. At the end the flags return to "modified, not processed", so code
   ''' that assigns Text and wants to skip storing must set its flags before each assignment.
   ''' </summary>
   Private Sub MultiInputText_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
       Handles MultiInputText.TextChanged
      If globalEnableExecutionTracing_ = True Then
         ExecutionTracingTextBox.Text = ExecutionTracingTextBox.Text & _
             " MultiInputText_TextChanged" & ControlChars.CrLf
      End If
      If globalMultiInputTextModified_ = True And _
          globalMultiInputTextProcessed_ = False Then
         ProcessAutocomplete()
      End If
      'build command string if text has been modified (i.e. not key down or multiinputtext function)
      If globalMultiInputTextKeyDown_ = False And _
        globalMultiinputTextNoProcessing_ = False Then

         Dim singleCheckBoxListviewItemUnchecked_ As Boolean = False

         If LastCommandsListView.SelectedItems.Count > 0 Then
            globalLastListviewModifiedItemIndex_ = LastCommandsListView.SelectedItems(0).Index
         End If

         ' Storing needs a current item and a visible text box. Type 6 keeps its text in
         ' CheckboxAndTextboxValue, and all other types use TextValue.
         If globalMultiInputTextModified_ = True And _
             globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem >= 0 And _
             MultiInputText.Visible = True Then
             'save textbox data into appropriate item listview collection
             'check last comamdns listview item if text box null to not null
             If globalCurrentMyListviewItemsBranch_.Item(globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem).InputControlType = _
                 6 Then

                 globalCurrentMyListviewItemsBranch_.Item(globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem). _
                    CheckboxAndTextboxValue = Trim(MultiInputText.Text)

                 ' For type 6, the first non-empty text ticks the check box and pushes that into
                 ' the list view through ProcessInputCheckBox. The check is not cleared when the
                 ' text is emptied.
                 If InputCheckBox.Checked = False And MultiInputText.Text.Length > 0 Then
                     InputCheckBox.Checked = True
                     globalCallFromMultiInputTextChanged_ = True
                     ProcessInputCheckBox(False)
                     globalCallFromMultiInputTextChanged_ = False
                 End If

             Else
                 If globalCurrentMyListviewItemsBranch_.Item(globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem). _
                    InputControlType = 5 Then

                     If DataGridComboBox1.SelectedIndex <> 0 Then

                         ' The combo is set back to "no selection" with its handler suppressed, so
                         ' it does not run its own pass mid-update. The text value is stored right
                         ' after.
                         globalDataGridComboBox_1_ChangeD_ = False
                         DataGridComboBox1.SelectedIndex = 0

                     End If

                     globalCurrentMyListviewItemsBranch_.Item(globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem). _
                        TextAndComboTextValue = Trim(MultiInputText.Text)

                 End If

                 globalCurrentMyListviewItemsBranch_.Item(globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem).TextValue = _
                     Trim(MultiInputText.Text)

                 ' Raised around the row check changes below so the list view's item-check handler
                 ' can tell they came from typing.
                 globalCallFromMultiInputTextChanged_ = True

                 ' The check follows the raw length, not the trimmed value. Going from "" to "a"
                 ' checks the row, and from "a" to "" unchecks it. Text of only spaces checks the
                 ' row while the stored value trims to "".
                 If Len(MultiInputText.Text) > 0 And _
                     LastCommandsListView.Items(globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem).Checked _
                     = False Then
                     LastCommandsListView.Items(globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem).Checked _
                         = True

                     globalCurrentMyListviewItemsBranch_.Item(globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem).IsCheckedInListview = True

                     singleCheckBoxListviewItemUnchecked_ = True

                 ElseIf Len(MultiInputText.Text) = 0 And _
                     LastCommandsListView.Items(globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem).Checked _
                     = True Then
                     'set check state of singlecheckbox listview item to unchecked
                     LastCommandsListView.Items(globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem).Checked _
                         = False

                     globalCurrentMyListviewItemsBranch_.Item(globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem).IsCheckedInListview = False

                     singleCheckBoxListviewItemUnchecked_ = True

                 End If

                 globalCallFromMultiInputTextChanged_ = False

                 ProcessListviewItemFlags()

             End If
             ' Refreshes the entry at the current index with the same True argument the reset
             ' uses, after the new value is stored.
             ProcessSharedItems(globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem, True)
            globalBuildCommandString_ = True

         ElseIf globalMultiInputTextProcessed_ = True Then

             ' Text that was already processed elsewhere still requests a command rebuild without
             ' storing anything.
             globalBuildCommandString_ = True

         End If

      End If

      ' The next change counts as a user modification unless its caller sets these flags again.
      globalMultiInputTextModified_ = True
      globalMultiInputTextProcessed_ = False

      ProcessCutCopyPasteStates()

   End Sub

#End Region

End Class
