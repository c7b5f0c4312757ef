' Drives a cascade of six command lists plus a final list (LastCommandsListView), where each level
' shows the sub-items of the item picked one level up in currentMyListviewItemTree_, together with
' a multi-line input box and its autocomplete list. The selected index per level lives in
' globalCommandsListviewCurrentlySelected_, and every lookup walks the tree from the root tree
' chosen by globalCurrentMyListviewTreeIndex_ through those indices. ExposeAndPopulateNextListview
' rebuilds the lists, and ProcessLastCommandsListView refreshes the final list after clicks and
' keys. CaptureHistory and GoToHistory work as a pair: the first pushes the tree index, each
' level's branch and the command text into slot 0 of globalHistoryTree_, and the second writes a
' stored slot back and rebuilds from level 1. The key handlers share flags, so KeyDown snapshots
' the text and KeyUp can tell whether it changed.
Option Compare Text
Option Strict On
Option Explicit On
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Function ProcessSharedItems(ByVal index_ As Integer, Optional ByVal reverse_ As Boolean = False) As Int16
        ' A SharedItemIndex of 0 or less means the item is not shared. reverse_ writes the branch
        ' item back to the shared table; otherwise the shared copy replaces the branch item.
        If globalCurrentMyListviewItemsBranch_.Item(index_).SharedItemIndex > 0 Then
            If reverse_ Then
                ' The shared slot is chosen by the item's own SharedItemIndex, so a call with
                ' reverse_ True publishes this branch's edits, and a later call without reverse_
                ' for any branch item holding the same index pulls those edits in.
                MyListviewItemStruct.SharedItems.Item(globalCurrentMyListviewItemsBranch_.Item(index_).SharedItemIndex) = globalCurrentMyListviewItemsBranch_.Item(index_)
            Else
                globalCurrentMyListviewItemsBranch_.Item(index_) = MyListviewItemStruct.SharedItems.Item(globalCurrentMyListviewItemsBranch_.Item(index_).SharedItemIndex)
            End If
        End If
    End Function
    ''' <summary>
    ''' Reads the item selected in LastCommandsListView, using its row index as the position in
    ''' globalCurrentMyListviewItemsBranch_. Each of Flag1 to Flag4 marks the item as the value
    ''' source for one part of the netsh command, stored as Switch text at fixed positions under
    ''' entry 7 of NetCommandsVirtualListviewTree_. The four checks are separate If blocks, so one
    ''' item with several flags updates several switches.
    ''' </summary>
    Function ProcessListviewItemFlags() As Integer
        If LastCommandsListView.SelectedItems.Count > 0 Then
            If globalCurrentMyListviewItemsBranch_.Item(LastCommandsListView.SelectedItems(0).Index).Flag1 Then 'dhcp mscope
                If globalCurrentMyListviewItemsBranch_.Item(LastCommandsListView.SelectedItems(0).Index).IsCheckedInListview Then
                    ' The leading space lets the switch join as "MScope" & value, so an empty
                    ' value leaves just "MScope".
                    globalDHCPMscope_ = " " & globalCurrentMyListviewItemsBranch_.Item(LastCommandsListView.SelectedItems(0).Index).TextValue
                Else
                    globalDHCPMscope_ = ""
                End If
                ' The path 7, 1, 2, 6 is a fixed position in the tree, so reordering that tree
                ' changes which entry gets this switch.
                NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).Switch = "MScope" & globalDHCPMscope_
            End If
            If globalCurrentMyListviewItemsBranch_.Item(LastCommandsListView.SelectedItems(0).Index).Flag2 Then 'dhcp scope
                If globalCurrentMyListviewItemsBranch_.Item(LastCommandsListView.SelectedItems(0).Index).IsCheckedInListview Then
                    globalDHCPScope_ = " " & globalCurrentMyListviewItemsBranch_.Item(LastCommandsListView.SelectedItems(0).Index).TextValue
                Else
                    globalDHCPScope_ = ""
                End If
                NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).Switch = "Scope" & globalDHCPScope_
            End If
            If globalCurrentMyListviewItemsBranch_.Item(LastCommandsListView.SelectedItems(0).Index).Flag3 Then 'netsh remote machine
                ' The machine name is stored even when the item is unchecked. The -r form is used
                ' only when the input box also holds text.
                globalNetshRemoteMachine_ = globalCurrentMyListviewItemsBranch_.Item(LastCommandsListView.SelectedItems(0).Index).TextValue
                If Len(MultiInputText.Text) > 0 And globalCurrentMyListviewItemsBranch_.Item(LastCommandsListView.SelectedItems(0).Index).IsCheckedInListview Then
                    NetCommandsVirtualListviewTree_.Item(7).Switch = "Netsh -r " & globalNetshRemoteMachine_
                Else
                    NetCommandsVirtualListviewTree_.Item(7).Switch = "Netsh"
                End If
            End If
            If globalCurrentMyListviewItemsBranch_.Item(LastCommandsListView.SelectedItems(0).Index).Flag4 Then 'dhcp server
                If globalCurrentMyListviewItemsBranch_.Item(LastCommandsListView.SelectedItems(0).Index).IsCheckedInListview Then
                    ' Example: an item with TextValue "srv01", Flag4 set and checked gives the
                    ' Switch "Server srv01". Unchecked, it gives just "Server".
                    globalDHCPServer_ = " " & globalCurrentMyListviewItemsBranch_.Item(LastCommandsListView.SelectedItems(0).Index).TextValue
                Else
                    globalDHCPServer_ = ""
                End If
                NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).Switch = "Server" & globalDHCPServer_
            End If
        End If
    End Function
    ''' <summary>
    ''' Runs after KeyDown has snapshotted the text. It raises a text change if needed, then either
    ''' runs the command or moves a selection, depending on whether the autocomplete list is
    ''' showing.
    ''' </summary>
    Private Sub MultiInputText_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MultiInputText.KeyUp
        If globalEnableExecutionTracing_ Then ExecutionTracingTextBox.Text = ExecutionTracingTextBox.Text & " MultiInputText_KeyUp" & ControlChars.CrLf
        ' KeyDown sets this for typed characters and backspace, so it is True only between a
        ' typing KeyDown and its KeyUp.
        globalMultiInputTextKeyDown_ = False
        ' The handler is called directly with throwaway arguments when the text differs from the
        ' KeyDown snapshot. A key that leaves the text as it was does not trigger it.
        If (globalMultiInputTextPreviousValue_ <> MultiInputText.Text) Then MultiInputText_TextChanged(New Object, New EventArgs)
        ' Clearing this lets the next KeyDown take a fresh snapshot.
        globalMultiInputTextPreviousValueSnapped_ = False
        If Not AutocompleteListBox.Visible Then
            If e.KeyCode = Keys.Enter Then
                ' With no autocomplete showing, Enter runs the trimmed CommandBox text, not the
                ' input box text.
                ExecuteCMD(Trim(CommandBox.Text), False)
            Else
                SelectAboveOrBelowCurrentlySelectedListviewItem(LastCommandsListView, e)
                If LastCommandsListView.SelectedItems.Count > 0 Then
                    ' Option Compare Text makes this match regardless of case, so "help" also
                    ' opens help.
                    If LastCommandsListView.SelectedItems(0).Text = "Help" Then ExecuteHelp()
                End If
            End If
        Else
            If e.KeyCode = Keys.Enter Then
                globalMultiInputTextModified_ = True
                ' globalMultiInputTextModified_ is set before the selection is applied, so
                ' ProcessAutoCompleteSelect sees the input as changed.
                ProcessAutoCompleteSelect()
                If AutocompleteListBox.Visible Then AutocompleteListBox.Visible = False
            ElseIf e.KeyCode = Keys.Escape Then
                AutocompleteListBox.Visible = False
            ElseIf e.KeyCode = Keys.Up Then
                ' Up wraps round. With 5 entries and index 0, or with nothing selected, the
                ' selection moves to index 4.
                If AutocompleteListBox.SelectedItems.Count > 0 And AutocompleteListBox.SelectedIndex > 0 Then AutocompleteListBox.SelectedIndex -= 1 Else AutocompleteListBox.SelectedIndex = AutocompleteListBox.Items.Count - 1
            ElseIf e.KeyCode = Keys.Down Then
                ' Down wraps the other way. With 5 entries, index 4 goes back to 0, and with
                ' nothing selected it starts at 0.
                If AutocompleteListBox.SelectedItems.Count > 0 And AutocompleteListBox.SelectedIndex < AutocompleteListBox.Items.Count - 1 Then AutocompleteListBox.SelectedIndex += 1 Else AutocompleteListBox.SelectedIndex = 0
            End If
        End If
        ' Runs after every key, on both branches, so the final list always reflects the latest
        ' input.
        ProcessLastCommandsListView(False, False, False, False, False)
    End Sub
    Private Sub MultiInputText_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MultiInputText.KeyDown
        If globalEnableExecutionTracing_ Then ExecutionTracingTextBox.Text = ExecutionTracingTextBox.Text & " MultiInputText_KeyDown" & ControlChars.CrLf
        ' Cleared on every key, and set again only by the typing cases below, so non-typing keys
        ' count as no change.
        globalMultiInputTextModified_ = False
        ' During key repeat several KeyDown events arrive before one KeyUp. This guard keeps the
        ' text as it was before the first press, not an intermediate value.
        If Not globalMultiInputTextPreviousValueSnapped_ Then
            globalMultiInputTextPreviousValue_ = MultiInputText.Text
            globalMultiInputTextPreviousValueSnapped_ = True
        End If
        ' The values are System.Windows.Forms.Keys codes: 38 Up, 8 Back, 20 CapsLock, 9 Tab.
        ' Select Case takes the first match, so 38 is handled here and never counts as a
        ' modification, even though it lies in 33 To 127.
        Select Case e.KeyValue
            Case 38
                MultiInputText.SelectionStart = MultiInputText.TextLength + 1 'keeps the cursor at the end of the line
            Case 33 To 127
                globalMultiInputTextModified_ = True
                globalMultiInputTextKeyDown_ = True
            Case 128 To 254
                globalMultiInputTextModified_ = True
                globalMultiInputTextKeyDown_ = True
            Case 8
                globalMultiInputTextModified_ = True
                globalMultiInputTextKeyDown_ = True
            Case 20
                ' CapsLock hides the autocomplete list without changing the text.
                AutocompleteListBox.Visible = False
            Case 9
        End Select
    End Sub
    Private Sub MultiInputText_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles MultiInputText.PreviewKeyDown
        If globalEnableExecutionTracing_ Then ExecutionTracingTextBox.Text = ExecutionTracingTextBox.Text & " MultiInputText_PreviewKeyDown" & ControlChars.CrLf
        ' PreviewKeyDown fires before KeyDown and KeyUp, so this flag is already cleared when the
        ' Enter handlers run.
        If e.KeyCode = Keys.Enter Then globalFalseReturnPress_ = False
        If e.KeyCode = Keys.Up Then
            If MultiInputText.SelectionStart > 0 Then
            End If
        End If
    End Sub
    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        ' Chooses which root tree in currentMyListviewItemTree_ the lists show, then rebuilds from
        ' list 1 with no parent level. The two handlers below do the same for trees 0 and 2.
        globalCurrentMyListviewTreeIndex_ = 3
        ExposeAndPopulateNextListview(1, 0, True)
    End Sub
    Private Sub DSMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DSMenu.Click
        globalCurrentMyListviewTreeIndex_ = 0
        ExposeAndPopulateNextListview(1, 0, True)
    End Sub
    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        globalCurrentMyListviewTreeIndex_ = 2
        ExposeAndPopulateNextListview(1, 0, True)
    End Sub
    Function ClearAndHideInputControls(Optional ByVal hide_ As Boolean = True, Optional ByVal clearCommandBox_ As Boolean = True) As Integer
        ' Runs before MultiInputText is cleared, so it still sees the text the user typed.
        CaptureAutocomplete()
        If hide_ Then
            MultiInputTextGroupBox.Visible = False
            DataGridComboBox1GroupBox.Visible = False
            InputCheckGroupBox.Visible = False
        End If
        ' The height is restored even when hide_ is False.
        LastCommandsListView.Height = globalLastCommandsListviewDefaultHeight_
        globalMultiInputTextModified_ = False
        MultiInputText.Text = ""
        AutocompleteListBox.Visible = False
        ' Setting Checked raises CheckedChanged synchronously when the value changes. Wrapping it
        ' in this flag lets that handler tell that the change came from here and not from the
        ' user.
        globalCallFromClearAndHideInputControls_ = True
        InputCheckBox.Checked = False
        globalCallFromClearAndHideInputControls_ = False
        If clearCommandBox_ Then CommandBox.Text = ""
        ' The combo box loses its items on every call, whether or not the controls are hidden.
        DataGridComboBox1.Items.Clear()
    End Function
    Private Sub CommandsListView1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandsListView1.DoubleClick
        ' -1 marks a level with no selection. The item is found by walking the tree from the root
        ' with the stored index of each level down to this one.
        If globalCommandsListviewCurrentlySelected_(1) <> -1 Then
            If currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).ExecuteOnDBLClick Then
                ' The fifth argument is True only in the double-click handlers, and only for items
                ' marked ExecuteOnDBLClick.
                ProcessLastCommandsListView(False, False, False, False, True)
            End If
        End If
    End Sub
    Private Sub CommandsListView2_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandsListView2.DoubleClick
        If globalCommandsListviewCurrentlySelected_(2) <> -1 Then
            ' The walk reuses the indices of every upper level, so they must still describe the
            ' tree currently shown.
            If currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(2)).ExecuteOnDBLClick Then
                ProcessLastCommandsListView(False, False, False, False, True)
            End If
        End If
    End Sub
    Private Sub CommandsListView3_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandsListView3.DoubleClick
        If globalCommandsListviewCurrentlySelected_(3) <> -1 Then
            If currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(2)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(3)).ExecuteOnDBLClick Then
                ProcessLastCommandsListView(False, False, False, False, True)
            End If
        End If
    End Sub
    Private Sub CommandsListView4_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandsListView4.DoubleClick
        If globalCommandsListviewCurrentlySelected_(4) <> -1 Then
            If currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(2)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(3)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(4)).ExecuteOnDBLClick Then
                ProcessLastCommandsListView(False, False, False, False, True)
            End If
        End If
    End Sub
    Private Sub CommandsListView5_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandsListView5.DoubleClick
        ' This level also needs a live selection in its own list, not just a stored index.
        If globalCommandsListviewCurrentlySelected_(5) <> -1 AndAlso CommandsListView5.SelectedItems.Count > 0 Then
            If currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(2)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(3)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(4)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(5)).ExecuteOnDBLClick Then
                ProcessLastCommandsListView(False, False, False, False, True)
            End If
        End If
    End Sub
    Private Sub CommandsListView6_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandsListView6.DoubleClick
        ' The level-6 handler requires a selection in all six lists. Plain And evaluates every
        ' count before the stored path is walked.
        If globalCommandsListviewCurrentlySelected_(6) <> -1 AndAlso (CommandsListView1.SelectedItems.Count > 0 And CommandsListView2.SelectedItems.Count > 0 And _
            CommandsListView3.SelectedItems.Count > 0 And CommandsListView4.SelectedItems.Count > 0 And CommandsListView5.SelectedItems.Count > 0 And CommandsListView6.SelectedItems.Count > 0) Then
            If currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(2)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(3)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(4)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(5)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(6)).ExecuteOnDBLClick Then
                ProcessLastCommandsListView(False, False, False, False, True)
            End If
        End If
    End Sub
    Function SelectFirstListviewItemOnTab(ByVal currentListview_ As Integer) As Integer
        ' With nothing selected, the first item is selected. Otherwise focus moves to the existing
        ' selection, so a Tab into a list always lands on an item.
        If globalListviewArray_.Item(currentListview_).Listview_.SelectedItems.Count = 0 Then
            globalListviewArray_.Item(currentListview_).Listview_.Items(0).Selected = True
        Else
            globalListviewArray_.Item(currentListview_).Listview_.SelectedItems(0).Focused = True
        End If
    End Function
    ''' <summary>
    ''' Each commands list handles keys the same way: Enter runs the CommandBox text, and Tab passes
    ''' the list's own slot number (1 to 6) to SelectFirstListviewItemOnTab.
    ''' </summary>
    Private Sub CommandsListView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CommandsListView1.KeyUp
        If e.KeyCode = Keys.Enter Then
            ' Cleared before ExecuteCMD runs, the same as in the input box's PreviewKeyDown.
            globalFalseReturnPress_ = False
            ExecuteCMD(Trim(CommandBox.Text), False)
        ElseIf e.KeyCode = Keys.Tab Then
            SelectFirstListviewItemOnTab(1)
        End If
    End Sub
    Private Sub CommandsListView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CommandsListView2.KeyUp
        If e.KeyCode = Keys.Enter Then
            globalFalseReturnPress_ = False
            ExecuteCMD(Trim(CommandBox.Text), False)
        ElseIf e.KeyCode = Keys.Tab Then
            SelectFirstListviewItemOnTab(2)
        End If
    End Sub
    Private Sub CommandsListView3_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CommandsListView3.KeyUp
        If e.KeyCode = Keys.Enter Then
            globalFalseReturnPress_ = False
            ExecuteCMD(Trim(CommandBox.Text), False)
        ElseIf e.KeyCode = Keys.Tab Then
            SelectFirstListviewItemOnTab(3)
        End If
    End Sub
    Private Sub CommandsListView4_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CommandsListView4.KeyUp
        If e.KeyCode = Keys.Enter Then
            globalFalseReturnPress_ = False
            ExecuteCMD(Trim(CommandBox.Text), False)
        ElseIf e.KeyCode = Keys.Tab Then
            SelectFirstListviewItemOnTab(4)
        End If
    End Sub
    Private Sub CommandsListView5_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CommandsListView5.KeyUp
        If e.KeyCode = Keys.Enter Then
            globalFalseReturnPress_ = False
            ExecuteCMD(Trim(CommandBox.Text), False)
        ElseIf e.KeyCode = Keys.Tab Then
            SelectFirstListviewItemOnTab(5)
        End If
    End Sub
    Private Sub CommandsListView6_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CommandsListView6.KeyUp
        If e.KeyCode = Keys.Enter Then
            globalFalseReturnPress_ = False
            ExecuteCMD(Trim(CommandBox.Text), False)
        ElseIf e.KeyCode = Keys.Tab Then
            SelectFirstListviewItemOnTab(6)
        End If
    End Sub
    Private Sub LastCommandsListView_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LastCommandsListView.KeyUp
        If e.KeyCode = Keys.Enter Then
            globalFalseReturnPress_ = False
            ExecuteCMD(Trim(CommandBox.Text), False)
        ElseIf e.KeyCode = Keys.Tab Then
            ' Slot 7 of globalListviewArray_ is LastCommandsListView, after the six commands
            ' lists.
            SelectFirstListviewItemOnTab(7)
        End If
        ' Runs for every key, not only Enter or Tab, so moving onto "Help" with the arrow keys
        ' opens help.
        If LastCommandsListView.SelectedItems.Count > 0 Then
            If LastCommandsListView.SelectedItems(0).Text = "Help" Then ExecuteHelp()
        End If
    End Sub
    ''' <summary>
    ''' Handles a selection in commands list currentListview_. It opens the next list, or jumps to
    ''' the final list (7) when the item ends its branch. ExecuteOnDBLClick items also set
    ''' globalBuildCommandString_.
    ''' </summary>
    Function ProcessCommandsListviews(ByVal currentListview_ As Integer) As Integer
        ' With no selection, neither the lists nor the colours change.
        If globalListviewArray_.Item(currentListview_).Listview_.SelectedItems.Count > 0 Then
            ClearAndHideInputControls()
            Dim currentItem As ListViewItem = globalListviewArray_.Item(currentListview_).Listview_.SelectedItems(0)
            ' The item is looked up by the stored index for this level, not by currentItem.Index,
            ' so globalCommandsListviewCurrentlySelected_ must already hold this selection.
            Dim currentMyListviewItemStruct As MyListviewItemStruct = globalCurrentMyListviewItemsBranch_.Item(globalCommandsListviewCurrentlySelected_(currentListview_))
            ' Three flags pick the action. An ordinary inner item opens the next list. An
            ' end-of-branch item jumps to list 7, and also sets globalBuildCommandString_ when it
            ' is executable.
            If (Not currentMyListviewItemStruct.SubListviewItems.IsEndOfBranch) And Not currentMyListviewItemStruct.ExecuteOnDBLClick And Not currentMyListviewItemStruct.IsLeaf Then
                ExposeAndPopulateNextListview(currentListview_ + 1, currentListview_, True)
            ElseIf (currentMyListviewItemStruct.SubListviewItems.IsEndOfBranch) And Not currentMyListviewItemStruct.ExecuteOnDBLClick Then
                ExposeAndPopulateNextListview(7, currentListview_, True)
            ElseIf (currentMyListviewItemStruct.SubListviewItems.IsEndOfBranch) And currentMyListviewItemStruct.ExecuteOnDBLClick Then
                ExposeAndPopulateNextListview(7, currentListview_, True)
                globalBuildCommandString_ = True
            ElseIf (Not currentMyListviewItemStruct.SubListviewItems.IsEndOfBranch) And currentMyListviewItemStruct.ExecuteOnDBLClick Or currentMyListviewItemStruct.IsLeaf Then
                ' Every list deeper than this one is hidden and emptied, so none of them still
                ' shows items from an earlier branch.
                For listviewarrayindex As Integer = currentListview_ + 1 To globalListviewArray_.Count
                    globalListviewArray_.GroupBox(listviewarrayindex).Visible = False
                    globalListviewArray_.Item(listviewarrayindex).Listview_.Clear()
                Next
                If currentMyListviewItemStruct.ExecuteOnDBLClick Then globalBuildCommandString_ = True
                ' An executable item that is not a leaf still opens its sub-items, except at level
                ' 6, which has no further commands list.
                If (Not currentMyListviewItemStruct.IsLeaf) And currentListview_ <> 6 Then
                    ExposeAndPopulateNextListview(currentListview_ + 1, currentListview_, True)
                End If
            End If
            ' Every item's colours are reset before the chosen item is highlighted, so only one
            ' row per list appears selected.
            For listvieW_loop As Integer = 0 To globalListviewArray_.Item(currentListview_).Listview_.Items.Count - 1
                globalListviewArray_.Item(currentListview_).Listview_.Items(listvieW_loop).BackColor = globaldefaultItemBackgroundColor_
                globalListviewArray_.Item(currentListview_).Listview_.Items(listvieW_loop).ForeColor = globaldefaultItemForegroundColor_
            Next
            currentItem.BackColor = globalSelectionBackgroundColor_
            currentItem.ForeColor = globalSelectionForegroundColor_
            ProcessLastCommandsListView(False, False, False, False, False)
            If globalListviewArray_.Item(currentListview_).Listview_.Focused Then
            End If
        End If
    End Function
    ''' <summary>
    ''' Rebuilds the lists from history entry pos_. Slot 0 gives the tree index and slots 1 to 7
    ''' give the selected index per level. Lists are then rebuilt from level 1.
    ''' </summary>
    Function GoToHistory(ByVal pos_ As Integer) As Integer
        ' Dim (7) gives indices 0 to 7. Slot 0 is left unused, so each level number is also its
        ' array index.
        Dim currentItemsIndexArray(7) As Integer
        ' Level 0 stores the tree index, not an item index, as CaptureHistory writes it.
        globalCurrentMyListviewTreeIndex_ = globalHistoryTree_.Branch(pos_).Level(0).CurrentlySelectedItem
        currentItemsIndexArray(1) = globalHistoryTree_.Branch(pos_).Level(1).CurrentlySelectedItem
        currentItemsIndexArray(2) = globalHistoryTree_.Branch(pos_).Level(2).CurrentlySelectedItem
        currentItemsIndexArray(3) = globalHistoryTree_.Branch(pos_).Level(3).CurrentlySelectedItem
        currentItemsIndexArray(4) = globalHistoryTree_.Branch(pos_).Level(4).CurrentlySelectedItem
        currentItemsIndexArray(5) = globalHistoryTree_.Branch(pos_).Level(5).CurrentlySelectedItem
        currentItemsIndexArray(6) = globalHistoryTree_.Branch(pos_).Level(6).CurrentlySelectedItem
        currentItemsIndexArray(7) = globalHistoryTree_.Branch(pos_).Level(7).CurrentlySelectedItem
        Dim lastKnownGoodCurrentMyListviewItemTreeLevel As Integer
        ' Only levels that held items are written back.
        ' lastKnownGoodCurrentMyListviewItemTreeLevel records the deepest one restored.
        If globalHistoryTree_.Branch(pos_).Level(1).Count > 0 Then SetMyListviewItemTreeBranch_(1, currentItemsIndexArray, globalHistoryTree_.Branch(pos_).Level(1)) : lastKnownGoodCurrentMyListviewItemTreeLevel = 1
        If globalHistoryTree_.Branch(pos_).Level(2).Count > 0 Then SetMyListviewItemTreeBranch_(2, currentItemsIndexArray, globalHistoryTree_.Branch(pos_).Level(2)) : lastKnownGoodCurrentMyListviewItemTreeLevel = 2
        If globalHistoryTree_.Branch(pos_).Level(3).Count > 0 Then SetMyListviewItemTreeBranch_(3, currentItemsIndexArray, globalHistoryTree_.Branch(pos_).Level(3)) : lastKnownGoodCurrentMyListviewItemTreeLevel = 3
        If globalHistoryTree_.Branch(pos_).Level(4).Count > 0 Then SetMyListviewItemTreeBranch_(4, currentItemsIndexArray, globalHistoryTree_.Branch(pos_).Level(4)) : lastKnownGoodCurrentMyListviewItemTreeLevel = 4
        If globalHistoryTree_.Branch(pos_).Level(5).Count > 0 Then SetMyListviewItemTreeBranch_(5, currentItemsIndexArray, globalHistoryTree_.Branch(pos_).Level(5)) : lastKnownGoodCurrentMyListviewItemTreeLevel = 5
        If globalHistoryTree_.Branch(pos_).Level(6).Count > 0 Then SetMyListviewItemTreeBranch_(6, currentItemsIndexArray, globalHistoryTree_.Branch(pos_).Level(6)) : lastKnownGoodCurrentMyListviewItemTreeLevel = 6
        ' The final list's branch goes one level below the deepest restored level, matching how
        ' CaptureHistory saved it. Example: if levels 1 to 3 hold items and 4 to 6 are empty, the
        ' level 7 data is written to level 4.
        If globalHistoryTree_.Branch(pos_).Level(7).Count > 0 Then SetMyListviewItemTreeBranch_(lastKnownGoodCurrentMyListviewItemTreeLevel + 1, currentItemsIndexArray, globalHistoryTree_.Branch(pos_).Level(7))
        ' The lists are rebuilt from the restored data, starting at list 1.
        ExposeAndPopulateNextListview(1, 0, True)
    End Function
    Function CaptureHistory() As Integer
        If globalCaptureHistory_ Then
            ' If the newest entry already holds this command, trimmed and compared without regard
            ' to case, nothing is captured.
            If HistoryListView.Items.Count > 0 AndAlso Trim(HistoryListView.Items(0).Text) = Trim(CommandBox.Text) Then
                Exit Function
            End If
            ' This runs from the oldest slot downwards so each entry is copied before it is
            ' overwritten. The entry at globalHistoryLevels_ is dropped. With 3 levels: 2 goes to
            ' 3, 1 to 2, 0 to 1, and slot 0 is then refilled.
            For hsc As Integer = globalHistoryLevels_ To 1 Step -1
                For pod_ As Integer = 0 To 7
                    globalHistoryTree_.Branch(hsc).Level(pod_) = globalHistoryTree_.Branch(hsc - 1).Level(pod_)
                Next
            Next
            ' Slot 0 still holds the values just copied into slot 1, so every level below is
            ' overwritten explicitly.
            globalHistoryTree_.Branch(0).Level(0).CurrentlySelectedItem = globalCurrentMyListviewTreeIndex_
            ' Level 1 is always captured. Deeper levels are captured only when their list shows
            ' items.
            globalHistoryTree_.Branch(0).Level(1) = CopyCurrentMyListviewItemTreeLevel(1)
            Dim LastKnownGoodListviewTreeLevel As Integer = 1
            ' The Else branches write empty branches over whatever slot 0 held before, so a
            ' shorter path does not keep deeper levels from the previous entry.
            If CommandsListView2.Items.Count > 0 Then globalHistoryTree_.Branch(0).Level(2) = CopyCurrentMyListviewItemTreeLevel(2) : LastKnownGoodListviewTreeLevel = 2 Else globalHistoryTree_.Branch(0).Level(2) = EmptyMyListviewItemsBranch()
            If CommandsListView3.Items.Count > 0 Then globalHistoryTree_.Branch(0).Level(3) = CopyCurrentMyListviewItemTreeLevel(3) : LastKnownGoodListviewTreeLevel = 3 Else globalHistoryTree_.Branch(0).Level(3) = EmptyMyListviewItemsBranch()
            If CommandsListView4.Items.Count > 0 Then globalHistoryTree_.Branch(0).Level(4) = CopyCurrentMyListviewItemTreeLevel(4) : LastKnownGoodListviewTreeLevel = 4 Else globalHistoryTree_.Branch(0).Level(4) = EmptyMyListviewItemsBranch()
            If CommandsListView5.Items.Count > 0 Then globalHistoryTree_.Branch(0).Level(5) = CopyCurrentMyListviewItemTreeLevel(5) : LastKnownGoodListviewTreeLevel = 5 Else globalHistoryTree_.Branch(0).Level(5) = EmptyMyListviewItemsBranch()
            If CommandsListView6.Items.Count > 0 Then globalHistoryTree_.Branch(0).Level(6) = CopyCurrentMyListviewItemTreeLevel(6) : LastKnownGoodListviewTreeLevel = 6 Else globalHistoryTree_.Branch(0).Level(6) = EmptyMyListviewItemsBranch()
            If LastCommandsListView.Items.Count > 0 Then
                ' The final list's branch is taken from one level below the deepest non-empty
                ' commands list. Example: lists 2 and 3 filled and 4 to 6 empty gives level 4.
                globalHistoryTree_.Branch(0).Level(7) = CopyCurrentMyListviewItemTreeLevel((LastKnownGoodListviewTreeLevel + 1))
            Else
                ' -1 marks that the final list had no selection.
                globalHistoryTree_.Branch(0).Level(7) = EmptyMyListviewItemsBranch() : globalHistoryTree_.Branch(0).Level(7).CurrentlySelectedItem = -1
            End If
            ' This stored text is what the duplicate check above compares against once the entry
            ' appears in HistoryListView.
            globalHistoryTree_.Branch(0).Syntax = CommandBox.Text
            UpdateHistoryView()
        End If
        ' Reset on every call except a duplicate exit. A caller can set globalCaptureHistory_ to
        ' False to skip exactly one capture.
        globalCaptureHistory_ = True
    End Function
    ''' <summary>
    ''' Returns a copy of the branch shown in list level_, reached by following the selections of
    ''' levels 1 to level_ - 1. Any other level falls through and returns the type's default value.
    ''' </summary>
    Function CopyCurrentMyListviewItemTreeLevel(ByVal level_ As Integer) As MyListviewItemsStruct
        Select Case level_
            Case 1
                ' Each deeper case adds one more .Item(selected index).SubListviewItems step. The
                ' stored indices are read at call time, so CaptureHistory must run while they
                ' still match the lists shown.
                Return ReturnCopyOfMyListviewItemsBranch(currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_))
            Case 2
                Return ReturnCopyOfMyListviewItemsBranch(currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems)
            Case 3
                Return ReturnCopyOfMyListviewItemsBranch(currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(2)).SubListviewItems)
            Case 4
                Return ReturnCopyOfMyListviewItemsBranch(currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(2)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(3)).SubListviewItems)
            Case 5
                Return ReturnCopyOfMyListviewItemsBranch(currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(2)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(3)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(4)).SubListviewItems)
            Case 6
                Return ReturnCopyOfMyListviewItemsBranch(currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(2)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(3)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(4)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(5)).SubListviewItems)
            Case 7
                Return ReturnCopyOfMyListviewItemsBranch(currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(2)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(3)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(4)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(5)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(6)).SubListviewItems)
        End Select
    End Function
End Class
