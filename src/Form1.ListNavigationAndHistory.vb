Option Compare Text
Option Strict On
Option Explicit On
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Function ProcessSharedItems(ByVal indeX_ As Integer, Optional ByVal reversE_ As Boolean = False) As Int16
        ' A SharedItemIndex of 0 or less means the item is not shared. reversE_ writes the branch
        ' item back to the shared table; otherwise the shared copy replaces the branch item.
        If globalCurrentMyListviewItemsBrancH_.Item(indeX_).SharedItemIndex > 0 Then
            If reversE_ Then
                MyListviewItemStruct.SharedItems.Item(globalCurrentMyListviewItemsBrancH_.Item(indeX_).SharedItemIndex) = globalCurrentMyListviewItemsBrancH_.Item(indeX_)
            Else
                globalCurrentMyListviewItemsBrancH_.Item(indeX_) = MyListviewItemStruct.SharedItems.Item(globalCurrentMyListviewItemsBrancH_.Item(indeX_).SharedItemIndex)
            End If
        End If
    End Function
    ''' <summary>
    ''' Applies the flags of the item selected in LastCommandsListView to switches in the netsh
    ''' tree. Nothing happens when no item is selected.
    ''' </summary>
    Function ProcessListviewItemFlags() As Integer
        If LastCommandsListView.SelectedItems.Count > 0 Then
            If globalCurrentMyListviewItemsBrancH_.Item(LastCommandsListView.SelectedItems(0).Index).Flag1 Then 'dhcp mscope
                If globalCurrentMyListviewItemsBrancH_.Item(LastCommandsListView.SelectedItems(0).Index).IsCheckedInListview Then
                    globalDHCPMscopE_ = " " & globalCurrentMyListviewItemsBrancH_.Item(LastCommandsListView.SelectedItems(0).Index).TextValue
                Else
                    globalDHCPMscopE_ = ""
                End If
                ' These fixed indices address nodes of the netsh tree. They must be kept in step
                ' with the order in which that tree is built.
                NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).Switch = "MScope" & globalDHCPMscopE_
            End If
            If globalCurrentMyListviewItemsBrancH_.Item(LastCommandsListView.SelectedItems(0).Index).Flag2 Then 'dhcp scope
                If globalCurrentMyListviewItemsBrancH_.Item(LastCommandsListView.SelectedItems(0).Index).IsCheckedInListview Then
                    globalDHCPScopE_ = " " & globalCurrentMyListviewItemsBrancH_.Item(LastCommandsListView.SelectedItems(0).Index).TextValue
                Else
                    globalDHCPScopE_ = ""
                End If
                NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).Switch = "Scope" & globalDHCPScopE_
            End If
            If globalCurrentMyListviewItemsBrancH_.Item(LastCommandsListView.SelectedItems(0).Index).Flag3 Then 'netsh remote machine
                ' The machine name is stored even when unchecked. "-r" is added only when the item
                ' is checked and MultiInputText is not empty.
                globalNetshRemoteMachinE_ = globalCurrentMyListviewItemsBrancH_.Item(LastCommandsListView.SelectedItems(0).Index).TextValue
                If Len(MultiInputText.Text) > 0 And globalCurrentMyListviewItemsBrancH_.Item(LastCommandsListView.SelectedItems(0).Index).IsCheckedInListview Then
                    NetCommandsVirtualListviewTrEE_.Item(7).Switch = "Netsh -r " & globalNetshRemoteMachinE_
                Else
                    NetCommandsVirtualListviewTrEE_.Item(7).Switch = "Netsh"
                End If
            End If
            If globalCurrentMyListviewItemsBrancH_.Item(LastCommandsListView.SelectedItems(0).Index).Flag4 Then 'dhcp server
                If globalCurrentMyListviewItemsBrancH_.Item(LastCommandsListView.SelectedItems(0).Index).IsCheckedInListview Then
                    globalDHCPServeR_ = " " & globalCurrentMyListviewItemsBrancH_.Item(LastCommandsListView.SelectedItems(0).Index).TextValue
                Else
                    globalDHCPServeR_ = ""
                End If
                NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).Switch = "Server" & globalDHCPServeR_
            End If
        End If
    End Function
    Private Sub MultiInputText_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MultiInputText.KeyUp
        If globalEnableExecutionTracinG_ Then ExecutionTracingTextBox.Text = ExecutionTracingTextBox.Text & " MultiInputText_KeyUp" & ControlChars.CrLf
        globalMultiInputTextKeyDowN_ = False
        ' TextChanged is raised by hand once per key sequence, and only when the text actually
        ' differs from the snapshot taken on KeyDown.
        If (globalMultiInputTextPreviousValuE_ <> MultiInputText.Text) Then MultiInputText_TextChanged(New Object, New EventArgs)
        ' Clearing this lets the next KeyDown take a fresh snapshot.
        globalMultiInputTextPreviousValueSnappeD_ = False
        If Not AutocompleteListBox.Visible Then
            If e.KeyCode = Keys.Enter Then
                ' With no autocomplete list open, Enter runs the trimmed command line. Other keys
                ' move the selection in LastCommandsListView.
                ExecuteCMD(Trim(CommandBox.Text), False)
            Else
                SelectAboveOrBelowCurrentlySelectedListviewItem(LastCommandsListView, e)
                If LastCommandsListView.SelectedItems.Count > 0 Then
                    If LastCommandsListView.SelectedItems(0).Text = "Help" Then ExecuteHelp()
                End If
            End If
        Else
            If e.KeyCode = Keys.Enter Then
                globalMultiInputTextModifieD_ = True
                ProcessAutoCompleteSelect()
                If AutocompleteListBox.Visible Then AutocompleteListBox.Visible = False
            ElseIf e.KeyCode = Keys.Escape Then
                AutocompleteListBox.Visible = False
            ElseIf e.KeyCode = Keys.Up Then
                ' Up and Down wrap around. With 5 items, Up from index 0 goes to 4 and Down from 4
                ' goes to 0. With nothing selected, Up picks the last item and Down the first.
                If AutocompleteListBox.SelectedItems.Count > 0 And AutocompleteListBox.SelectedIndex > 0 Then AutocompleteListBox.SelectedIndex -= 1 Else AutocompleteListBox.SelectedIndex = AutocompleteListBox.Items.Count - 1
            ElseIf e.KeyCode = Keys.Down Then
                If AutocompleteListBox.SelectedItems.Count > 0 And AutocompleteListBox.SelectedIndex < AutocompleteListBox.Items.Count - 1 Then AutocompleteListBox.SelectedIndex += 1 Else AutocompleteListBox.SelectedIndex = 0
            End If
        End If
        ' The built command is refreshed after every key, whichever branch ran above.
        ProcessLastCommandsListView(False, False, False, False, False)
    End Sub
    Private Sub MultiInputText_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MultiInputText.KeyDown
        If globalEnableExecutionTracinG_ Then ExecutionTracingTextBox.Text = ExecutionTracingTextBox.Text & " MultiInputText_KeyDown" & ControlChars.CrLf
        globalMultiInputTextModifieD_ = False
        ' The text is snapshotted only on the first KeyDown after a KeyUp. Held or repeated keys
        ' all compare against the value from before the sequence began.
        If Not globalMultiInputTextPreviousValueSnappeD_ Then
            globalMultiInputTextPreviousValuE_ = MultiInputText.Text
            globalMultiInputTextPreviousValueSnappeD_ = True
        End If
        Select Case e.KeyValue
            ' Select Case takes the first match, so 38 (Keys.Up) is handled here and never reaches
            ' 33 To 127. Up therefore does not mark the text as modified.
            Case 38
                MultiInputText.SelectionStart = MultiInputText.TextLength + 1 'keeps the cursor at the end of the line
            Case 33 To 127
                globalMultiInputTextModifieD_ = True
                globalMultiInputTextKeyDowN_ = True
            Case 128 To 254
                globalMultiInputTextModifieD_ = True
                globalMultiInputTextKeyDowN_ = True
            Case 8
                globalMultiInputTextModifieD_ = True
                globalMultiInputTextKeyDowN_ = True
            Case 20
                AutocompleteListBox.Visible = False
            ' Tab matches this empty case, so it sets no flags.
            Case 9
        End Select
    End Sub
    Private Sub MultiInputText_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles MultiInputText.PreviewKeyDown
        If globalEnableExecutionTracinG_ Then ExecutionTracingTextBox.Text = ExecutionTracingTextBox.Text & " MultiInputText_PreviewKeyDown" & ControlChars.CrLf
        If e.KeyCode = Keys.Enter Then globalFalseReturnPresS_ = False
        If e.KeyCode = Keys.Up Then
            If MultiInputText.SelectionStart > 0 Then
            End If
        End If
    End Sub
    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        ' The tree index chooses which command tree list 1 shows. It is set before the lists are
        ' rebuilt from level 1.
        globalCurrentMyListviewTreeIndeX_ = 3
        ExposeAndPopulateNextListview(1, 0, True)
    End Sub
    Private Sub DSMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DSMenu.Click
        globalCurrentMyListviewTreeIndeX_ = 0
        ExposeAndPopulateNextListview(1, 0, True)
    End Sub
    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        globalCurrentMyListviewTreeIndeX_ = 2
        ExposeAndPopulateNextListview(1, 0, True)
    End Sub
    Function ClearAndHideInputControls(Optional ByVal hidE_ As Boolean = True, Optional ByVal clearCommandBoX_ As Boolean = True) As Integer
        ' This runs before MultiInputText is cleared, so it still sees the text being typed.
        CaptureAutocomplete()
        If hidE_ Then
            MultiInputTextGroupBox.Visible = False
            DataGridComboBox1GroupBox.Visible = False
            InputCheckGroupBox.Visible = False
        End If
        LastCommandsListView.Height = globalLastCommandsListviewDefaultHeighT_
        globalMultiInputTextModifieD_ = False
        MultiInputText.Text = ""
        AutocompleteListBox.Visible = False
        ' Setting Checked can raise CheckedChanged. The flag is raised only around this
        ' assignment, so a handler can tell the change came from here.
        globalCallFromClearAndHideInputControlS_ = True
        InputCheckBox.Checked = False
        globalCallFromClearAndHideInputControlS_ = False
        If clearCommandBoX_ Then CommandBox.Text = ""
        DataGridComboBox1.Items.Clear()
    End Function
    ''' <summary>
    ''' Only the level-1 index is checked for -1 here. Each deeper handler checks only its own level
    ''' and expects the levels above it to hold valid indices.
    ''' </summary>
    Private Sub CommandsListView1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandsListView1.DoubleClick
        If globalCommandsListviewCurrentlySelecteD_(1) <> -1 Then
            If currentMyListviewItemTreE_(globalCurrentMyListviewTreeIndeX_).Item(globalCommandsListviewCurrentlySelecteD_(1)).ExecuteOnDBLClick Then
                ' The last argument True is passed only from double-clicks on items marked
                ' ExecuteOnDBLClick.
                ProcessLastCommandsListView(False, False, False, False, True)
            End If
        End If
    End Sub
    Private Sub CommandsListView2_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandsListView2.DoubleClick
        If globalCommandsListviewCurrentlySelecteD_(2) <> -1 Then
            If currentMyListviewItemTreE_(globalCurrentMyListviewTreeIndeX_).Item(globalCommandsListviewCurrentlySelecteD_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelecteD_(2)).ExecuteOnDBLClick Then
                ProcessLastCommandsListView(False, False, False, False, True)
            End If
        End If
    End Sub
    Private Sub CommandsListView3_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandsListView3.DoubleClick
        If globalCommandsListviewCurrentlySelecteD_(3) <> -1 Then
            If currentMyListviewItemTreE_(globalCurrentMyListviewTreeIndeX_).Item(globalCommandsListviewCurrentlySelecteD_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelecteD_(2)).SubListviewItems.Item(globalCommandsListviewCurrentlySelecteD_(3)).ExecuteOnDBLClick Then
                ProcessLastCommandsListView(False, False, False, False, True)
            End If
        End If
    End Sub
    Private Sub CommandsListView4_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandsListView4.DoubleClick
        If globalCommandsListviewCurrentlySelecteD_(4) <> -1 Then
            If currentMyListviewItemTreE_(globalCurrentMyListviewTreeIndeX_).Item(globalCommandsListviewCurrentlySelecteD_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelecteD_(2)).SubListviewItems.Item(globalCommandsListviewCurrentlySelecteD_(3)).SubListviewItems.Item(globalCommandsListviewCurrentlySelecteD_(4)).ExecuteOnDBLClick Then
                ProcessLastCommandsListView(False, False, False, False, True)
            End If
        End If
    End Sub
    Private Sub CommandsListView5_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandsListView5.DoubleClick
        If globalCommandsListviewCurrentlySelecteD_(5) <> -1 AndAlso CommandsListView5.SelectedItems.Count > 0 Then
            If currentMyListviewItemTreE_(globalCurrentMyListviewTreeIndeX_).Item(globalCommandsListviewCurrentlySelecteD_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelecteD_(2)).SubListviewItems.Item(globalCommandsListviewCurrentlySelecteD_(3)).SubListviewItems.Item(globalCommandsListviewCurrentlySelecteD_(4)).SubListviewItems.Item(globalCommandsListviewCurrentlySelecteD_(5)).ExecuteOnDBLClick Then
                ProcessLastCommandsListView(False, False, False, False, True)
            End If
        End If
    End Sub
    Private Sub CommandsListView6_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandsListView6.DoubleClick
        ' A double-click on the sixth list acts only when all six lists hold a selection. The
        ' level-6 item is reached through every earlier selection.
        If globalCommandsListviewCurrentlySelecteD_(6) <> -1 AndAlso (CommandsListView1.SelectedItems.Count > 0 And CommandsListView2.SelectedItems.Count > 0 And _
            CommandsListView3.SelectedItems.Count > 0 And CommandsListView4.SelectedItems.Count > 0 And CommandsListView5.SelectedItems.Count > 0 And CommandsListView6.SelectedItems.Count > 0) Then
            If currentMyListviewItemTreE_(globalCurrentMyListviewTreeIndeX_).Item(globalCommandsListviewCurrentlySelecteD_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelecteD_(2)).SubListviewItems.Item(globalCommandsListviewCurrentlySelecteD_(3)).SubListviewItems.Item(globalCommandsListviewCurrentlySelecteD_(4)).SubListviewItems.Item(globalCommandsListviewCurrentlySelecteD_(5)).SubListviewItems.Item(globalCommandsListviewCurrentlySelecteD_(6)).ExecuteOnDBLClick Then
                ProcessLastCommandsListView(False, False, False, False, True)
            End If
        End If
    End Sub
    Function SelectFirstListviewItemOnTab(ByVal currentListvieW_ As Integer) As Integer
        ' With nothing selected, item 0 is selected, so the list is expected to hold at least one
        ' item. Otherwise focus returns to the current selection.
        If globalListviewArraY_.Item(currentListvieW_).Listview_.SelectedItems.Count = 0 Then
            globalListviewArraY_.Item(currentListvieW_).Listview_.Items(0).Selected = True
        Else
            globalListviewArraY_.Item(currentListvieW_).Listview_.SelectedItems(0).Focused = True
        End If
    End Function
    Private Sub CommandsListView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CommandsListView1.KeyUp
        If e.KeyCode = Keys.Enter Then
            globalFalseReturnPresS_ = False
            ExecuteCMD(Trim(CommandBox.Text), False)
        ElseIf e.KeyCode = Keys.Tab Then
            SelectFirstListviewItemOnTab(1)
        End If
    End Sub
    Private Sub CommandsListView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CommandsListView2.KeyUp
        If e.KeyCode = Keys.Enter Then
            globalFalseReturnPresS_ = False
            ExecuteCMD(Trim(CommandBox.Text), False)
        ElseIf e.KeyCode = Keys.Tab Then
            SelectFirstListviewItemOnTab(2)
        End If
    End Sub
    Private Sub CommandsListView3_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CommandsListView3.KeyUp
        If e.KeyCode = Keys.Enter Then
            globalFalseReturnPresS_ = False
            ExecuteCMD(Trim(CommandBox.Text), False)
        ElseIf e.KeyCode = Keys.Tab Then
            SelectFirstListviewItemOnTab(3)
        End If
    End Sub
    Private Sub CommandsListView4_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CommandsListView4.KeyUp
        If e.KeyCode = Keys.Enter Then
            globalFalseReturnPresS_ = False
            ExecuteCMD(Trim(CommandBox.Text), False)
        ElseIf e.KeyCode = Keys.Tab Then
            SelectFirstListviewItemOnTab(4)
        End If
    End Sub
    Private Sub CommandsListView5_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CommandsListView5.KeyUp
        If e.KeyCode = Keys.Enter Then
            globalFalseReturnPresS_ = False
            ExecuteCMD(Trim(CommandBox.Text), False)
        ElseIf e.KeyCode = Keys.Tab Then
            SelectFirstListviewItemOnTab(5)
        End If
    End Sub
    Private Sub CommandsListView6_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CommandsListView6.KeyUp
        If e.KeyCode = Keys.Enter Then
            globalFalseReturnPresS_ = False
            ExecuteCMD(Trim(CommandBox.Text), False)
        ElseIf e.KeyCode = Keys.Tab Then
            SelectFirstListviewItemOnTab(6)
        End If
    End Sub
    Private Sub LastCommandsListView_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LastCommandsListView.KeyUp
        If e.KeyCode = Keys.Enter Then
            globalFalseReturnPresS_ = False
            ExecuteCMD(Trim(CommandBox.Text), False)
        ElseIf e.KeyCode = Keys.Tab Then
            ' Slot 7 of globalListviewArraY_ is LastCommandsListView, after the six commands
            ' lists.
            SelectFirstListviewItemOnTab(7)
        End If
        If LastCommandsListView.SelectedItems.Count > 0 Then
            If LastCommandsListView.SelectedItems(0).Text = "Help" Then ExecuteHelp()
        End If
    End Sub
    ''' <summary>
    ''' Handles a selection in commands list currentListvieW_. It opens the next list, or jumps to
    ''' the final list (7) when the item ends its branch. ExecuteOnDBLClick items also set
    ''' globalBuildCommandStrinG_.
    ''' </summary>
    Function ProcessCommandsListviews(ByVal currentListvieW_ As Integer) As Integer
        If globalListviewArraY_.Item(currentListvieW_).Listview_.SelectedItems.Count > 0 Then
            ClearAndHideInputControls()
            Dim currentItem As ListViewItem = globalListviewArraY_.Item(currentListvieW_).Listview_.SelectedItems(0)
            Dim currentMyListviewItemStruct As MyListviewItemStruct = globalCurrentMyListviewItemsBrancH_.Item(globalCommandsListviewCurrentlySelecteD_(currentListvieW_))
            If (Not currentMyListviewItemStruct.SubListviewItems.IsEndOfBranch) And Not currentMyListviewItemStruct.ExecuteOnDBLClick And Not currentMyListviewItemStruct.IsLeaf Then
                ExposeAndPopulateNextListview(currentListvieW_ + 1, currentListvieW_, True)
            ElseIf (currentMyListviewItemStruct.SubListviewItems.IsEndOfBranch) And Not currentMyListviewItemStruct.ExecuteOnDBLClick Then
                ExposeAndPopulateNextListview(7, currentListvieW_, True)
            ElseIf (currentMyListviewItemStruct.SubListviewItems.IsEndOfBranch) And currentMyListviewItemStruct.ExecuteOnDBLClick Then
                ExposeAndPopulateNextListview(7, currentListvieW_, True)
                globalBuildCommandStrinG_ = True
            ElseIf (Not currentMyListviewItemStruct.SubListviewItems.IsEndOfBranch) And currentMyListviewItemStruct.ExecuteOnDBLClick Or currentMyListviewItemStruct.IsLeaf Then
                ' Every list after the current one is hidden and emptied, so no deeper level keeps
                ' selections left over from an earlier path. The loop runs up to Count, so the
                ' array is indexed from 1.
                For listviewarrayindex As Integer = currentListvieW_ + 1 To globalListviewArraY_.Count
                    globalListviewArraY_.GroupBox(listviewarrayindex).Visible = False
                    globalListviewArraY_.Item(listviewarrayindex).Listview_.Clear()
                Next
                If currentMyListviewItemStruct.ExecuteOnDBLClick Then globalBuildCommandStrinG_ = True
                ' Level 6 is the deepest commands list, so no further list is opened below it.
                If (Not currentMyListviewItemStruct.IsLeaf) And currentListvieW_ <> 6 Then
                    ExposeAndPopulateNextListview(currentListvieW_ + 1, currentListvieW_, True)
                End If
            End If
            ' All items are reset to the default colours first, so only the selected item keeps
            ' the selection colours.
            For listvieW_loop As Integer = 0 To globalListviewArraY_.Item(currentListvieW_).Listview_.Items.Count - 1
                globalListviewArraY_.Item(currentListvieW_).Listview_.Items(listvieW_loop).BackColor = globaldefaultItemBackgroundColoR_
                globalListviewArraY_.Item(currentListvieW_).Listview_.Items(listvieW_loop).ForeColor = globaldefaultItemForegroundColoR_
            Next
            currentItem.BackColor = globalSelectionBackgroundColoR_
            currentItem.ForeColor = globalSelectionForegroundColoR_
            ProcessLastCommandsListView(False, False, False, False, False)
            If globalListviewArraY_.Item(currentListvieW_).Listview_.Focused Then
            End If
        End If
    End Function
    ''' <summary>
    ''' Rebuilds the lists from history entry poS_. Slot 0 gives the tree index and slots 1 to 7
    ''' give the selected index per level. Lists are then rebuilt from level 1.
    ''' </summary>
    Function GoToHistory(ByVal poS_ As Integer) As Integer
        Dim currentItemsIndexArray(7) As Integer
        globalCurrentMyListviewTreeIndeX_ = globalHistoryTreE_.Branch(poS_).Level(0).CurrentlySelectedItem
        currentItemsIndexArray(1) = globalHistoryTreE_.Branch(poS_).Level(1).CurrentlySelectedItem
        currentItemsIndexArray(2) = globalHistoryTreE_.Branch(poS_).Level(2).CurrentlySelectedItem
        currentItemsIndexArray(3) = globalHistoryTreE_.Branch(poS_).Level(3).CurrentlySelectedItem
        currentItemsIndexArray(4) = globalHistoryTreE_.Branch(poS_).Level(4).CurrentlySelectedItem
        currentItemsIndexArray(5) = globalHistoryTreE_.Branch(poS_).Level(5).CurrentlySelectedItem
        currentItemsIndexArray(6) = globalHistoryTreE_.Branch(poS_).Level(6).CurrentlySelectedItem
        currentItemsIndexArray(7) = globalHistoryTreE_.Branch(poS_).Level(7).CurrentlySelectedItem
        Dim lastKnownGoodCurrentMyListviewItemTreeLevel As Integer
        ' Only levels that were captured with items are written back. The deepest such level is
        ' remembered for slot 7.
        If globalHistoryTreE_.Branch(poS_).Level(1).Count > 0 Then SetMyListviewItemTreeBrancH_(1, currentItemsIndexArray, globalHistoryTreE_.Branch(poS_).Level(1)) : lastKnownGoodCurrentMyListviewItemTreeLevel = 1
        If globalHistoryTreE_.Branch(poS_).Level(2).Count > 0 Then SetMyListviewItemTreeBrancH_(2, currentItemsIndexArray, globalHistoryTreE_.Branch(poS_).Level(2)) : lastKnownGoodCurrentMyListviewItemTreeLevel = 2
        If globalHistoryTreE_.Branch(poS_).Level(3).Count > 0 Then SetMyListviewItemTreeBrancH_(3, currentItemsIndexArray, globalHistoryTreE_.Branch(poS_).Level(3)) : lastKnownGoodCurrentMyListviewItemTreeLevel = 3
        If globalHistoryTreE_.Branch(poS_).Level(4).Count > 0 Then SetMyListviewItemTreeBrancH_(4, currentItemsIndexArray, globalHistoryTreE_.Branch(poS_).Level(4)) : lastKnownGoodCurrentMyListviewItemTreeLevel = 4
        If globalHistoryTreE_.Branch(poS_).Level(5).Count > 0 Then SetMyListviewItemTreeBrancH_(5, currentItemsIndexArray, globalHistoryTreE_.Branch(poS_).Level(5)) : lastKnownGoodCurrentMyListviewItemTreeLevel = 5
        If globalHistoryTreE_.Branch(poS_).Level(6).Count > 0 Then SetMyListviewItemTreeBrancH_(6, currentItemsIndexArray, globalHistoryTreE_.Branch(poS_).Level(6)) : lastKnownGoodCurrentMyListviewItemTreeLevel = 6
        ' Slot 7 is replayed one level below the deepest non-empty level, mirroring
        ' CaptureHistory. If levels 1 to 3 hold items, it goes to level 4. If none do, it goes to
        ' level 1.
        If globalHistoryTreE_.Branch(poS_).Level(7).Count > 0 Then SetMyListviewItemTreeBrancH_(lastKnownGoodCurrentMyListviewItemTreeLevel + 1, currentItemsIndexArray, globalHistoryTreE_.Branch(poS_).Level(7))
        ExposeAndPopulateNextListview(1, 0, True)
    End Function
    Function CaptureHistory() As Integer
        If globalCaptureHistorY_ Then
            ' A command equal (trimmed) to the newest entry is not stored twice in a row.
            If HistoryListView.Items.Count > 0 AndAlso Trim(HistoryListView.Items(0).Text) = Trim(CommandBox.Text) Then
                Exit Function
            End If
            ' This runs from the oldest slot downwards so each entry is copied before it is
            ' overwritten. The entry at globalHistoryLevelS_ is dropped. With 3 levels: 2 goes to
            ' 3, 1 to 2, 0 to 1, and slot 0 is then refilled.
            For hsc As Integer = globalHistoryLevelS_ To 1 Step -1
                For pod_ As Integer = 0 To 7
                    globalHistoryTreE_.Branch(hsc).Level(pod_) = globalHistoryTreE_.Branch(hsc - 1).Level(pod_)
                Next
            Next
            globalHistoryTreE_.Branch(0).Level(0).CurrentlySelectedItem = globalCurrentMyListviewTreeIndeX_
            globalHistoryTreE_.Branch(0).Level(1) = CopyCurrentMyListviewItemTreeLevel(1)
            Dim LastKnownGoodListviewTreeLevel As Integer = 1
            ' Levels whose list is empty are stored as empty branches, so stale data from the
            ' shifted entry is not left in slot 0.
            If CommandsListView2.Items.Count > 0 Then globalHistoryTreE_.Branch(0).Level(2) = CopyCurrentMyListviewItemTreeLevel(2) : LastKnownGoodListviewTreeLevel = 2 Else globalHistoryTreE_.Branch(0).Level(2) = EmptyMyListviewItemsBranch()
            If CommandsListView3.Items.Count > 0 Then globalHistoryTreE_.Branch(0).Level(3) = CopyCurrentMyListviewItemTreeLevel(3) : LastKnownGoodListviewTreeLevel = 3 Else globalHistoryTreE_.Branch(0).Level(3) = EmptyMyListviewItemsBranch()
            If CommandsListView4.Items.Count > 0 Then globalHistoryTreE_.Branch(0).Level(4) = CopyCurrentMyListviewItemTreeLevel(4) : LastKnownGoodListviewTreeLevel = 4 Else globalHistoryTreE_.Branch(0).Level(4) = EmptyMyListviewItemsBranch()
            If CommandsListView5.Items.Count > 0 Then globalHistoryTreE_.Branch(0).Level(5) = CopyCurrentMyListviewItemTreeLevel(5) : LastKnownGoodListviewTreeLevel = 5 Else globalHistoryTreE_.Branch(0).Level(5) = EmptyMyListviewItemsBranch()
            If CommandsListView6.Items.Count > 0 Then globalHistoryTreE_.Branch(0).Level(6) = CopyCurrentMyListviewItemTreeLevel(6) : LastKnownGoodListviewTreeLevel = 6 Else globalHistoryTreE_.Branch(0).Level(6) = EmptyMyListviewItemsBranch()
            If LastCommandsListView.Items.Count > 0 Then
                ' Slot 7 holds the branch one level below the deepest filled list, which is the
                ' branch shown in LastCommandsListView. GoToHistory restores it at that same
                ' level.
                globalHistoryTreE_.Branch(0).Level(7) = CopyCurrentMyListviewItemTreeLevel((LastKnownGoodListviewTreeLevel + 1))
            Else
                globalHistoryTreE_.Branch(0).Level(7) = EmptyMyListviewItemsBranch() : globalHistoryTreE_.Branch(0).Level(7).CurrentlySelectedItem = -1
            End If
            globalHistoryTreE_.Branch(0).Syntax = CommandBox.Text
            UpdateHistoryView()
        End If
        ' Capture is switched back on after every call. Setting the flag False beforehand
        ' therefore suppresses exactly one capture.
        globalCaptureHistorY_ = True
    End Function
    ''' <summary>
    ''' Returns a copy of the branch shown in list leveL_, reached by following the selections of
    ''' levels 1 to leveL_ - 1. Any other level falls through and returns the type's default value.
    ''' </summary>
    Function CopyCurrentMyListviewItemTreeLevel(ByVal leveL_ As Integer) As MyListviewItemsStruct
        Select Case leveL_
            Case 1
                Return ReturnCopyOfMyListviewItemsBranch(currentMyListviewItemTreE_(globalCurrentMyListviewTreeIndeX_))
            Case 2
                Return ReturnCopyOfMyListviewItemsBranch(currentMyListviewItemTreE_(globalCurrentMyListviewTreeIndeX_).Item(globalCommandsListviewCurrentlySelecteD_(1)).SubListviewItems)
            Case 3
                Return ReturnCopyOfMyListviewItemsBranch(currentMyListviewItemTreE_(globalCurrentMyListviewTreeIndeX_).Item(globalCommandsListviewCurrentlySelecteD_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelecteD_(2)).SubListviewItems)
            Case 4
                Return ReturnCopyOfMyListviewItemsBranch(currentMyListviewItemTreE_(globalCurrentMyListviewTreeIndeX_).Item(globalCommandsListviewCurrentlySelecteD_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelecteD_(2)).SubListviewItems.Item(globalCommandsListviewCurrentlySelecteD_(3)).SubListviewItems)
            Case 5
                Return ReturnCopyOfMyListviewItemsBranch(currentMyListviewItemTreE_(globalCurrentMyListviewTreeIndeX_).Item(globalCommandsListviewCurrentlySelecteD_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelecteD_(2)).SubListviewItems.Item(globalCommandsListviewCurrentlySelecteD_(3)).SubListviewItems.Item(globalCommandsListviewCurrentlySelecteD_(4)).SubListviewItems)
            Case 6
                Return ReturnCopyOfMyListviewItemsBranch(currentMyListviewItemTreE_(globalCurrentMyListviewTreeIndeX_).Item(globalCommandsListviewCurrentlySelecteD_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelecteD_(2)).SubListviewItems.Item(globalCommandsListviewCurrentlySelecteD_(3)).SubListviewItems.Item(globalCommandsListviewCurrentlySelecteD_(4)).SubListviewItems.Item(globalCommandsListviewCurrentlySelecteD_(5)).SubListviewItems)
            Case 7
                Return ReturnCopyOfMyListviewItemsBranch(currentMyListviewItemTreE_(globalCurrentMyListviewTreeIndeX_).Item(globalCommandsListviewCurrentlySelecteD_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelecteD_(2)).SubListviewItems.Item(globalCommandsListviewCurrentlySelecteD_(3)).SubListviewItems.Item(globalCommandsListviewCurrentlySelecteD_(4)).SubListviewItems.Item(globalCommandsListviewCurrentlySelecteD_(5)).SubListviewItems.Item(globalCommandsListviewCurrentlySelecteD_(6)).SubListviewItems)
        End Select
    End Function
End Class
