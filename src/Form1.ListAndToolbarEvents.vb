Option Compare Text
Imports System.text.regularexpressions
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    'This event is called when an item from the fifth listview is selected.
    'Store the index of the selected item of the fifth listview and call the ProcessCommandsListview subroutine
    Private Sub CommandsListView5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandsListView5.SelectedIndexChanged
        'Verify that there are items selected
        If CommandsListView5.SelectedItems.Count > 0 Then
            'Store the index of the selected item
            globalCommandsListviewCurrentlySelected_(5) = CommandsListView5.SelectedItems(0).Index
            'Store the index of the currently selected item
            currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(2)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(3)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(4)).SubListviewItems.CurrentlySelectedItem = globalCommandsListviewCurrentlySelected_(5)
            'Assign the item selected subitem branch to the currently selected item's subitems
            globalCurrentMyListviewItemsBranch_ = currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(2)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(3)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(4)).SubListviewItems
            'Process the next commands listview
            ProcessCommandsListviews(5)
        End If
    End Sub
    'This event is called when an item from the sixth listview is selected.
    'Store the index of the selected item of the sixth listview and call the ProcessCommandsListview subroutine
    Private Sub CommandsListView6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandsListView6.SelectedIndexChanged
        'Verify that there are items selected
        If CommandsListView6.SelectedItems.Count > 0 Then
            'Store the index of the selected item
            globalCommandsListviewCurrentlySelected_(6) = CommandsListView6.SelectedItems(0).Index
            'Assign the item selected subitem branch to the currently selected item's subitems
            globalCurrentMyListviewItemsBranch_ = currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(2)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(3)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(4)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(5)).SubListviewItems
            'Store the index of the currently selected item
            currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(2)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(3)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(4)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(5)).SubListviewItems.CurrentlySelectedItem = globalCommandsListviewCurrentlySelected_(6)
            'Process the next commands listview
            ProcessCommandsListviews(6)
        End If
    End Sub
    'Executes the "Help" item of the LastCommandsListView.
    'Lengthen the LastCommandsListView and build the command string, then restore the previous selection
    Public Function ExecuteHelp() As Integer
        'Lengthen the LastCommandsListView and build command string by setting flags to true before calling ProcessLastCommandsListview
        globalBuildCommandString_ = True
        'Trying to run the execution code multiple times will give wrong results
        'This flag will force ProcessLastCommandsListview to run multiple times (for each command item) ONLY ONCE (once per command)
        globalCallFromExecuteHelp_ = True
        ' The help flag stays True only for this call and is cleared right after, so later builds
        ' do not repeat the help execution.
        ProcessLastCommandsListView(False, False, False, False, True)
        'once we execute everything for the command reset so that we don't execute it any other time
        globalCallFromExecuteHelp_ = False
        'Put the focus back on the list item that was previously selected before this one
        If globalCommandsListviewPreviouslySelected_(7) >= 0 Then
            ' Setting Selected raises LastCommandsListView_SelectedIndexChanged, which stores the
            ' selection and runs ProcessLastCommandsListView itself. The explicit call below then
            ' runs on top of that one.
            LastCommandsListView.Items.Item(globalCommandsListviewPreviouslySelected_(7)).Selected = True
        Else
            ' With no earlier selection (-1), the first item is selected instead. This needs the
            ' listview to hold at least one item.
            LastCommandsListView.Items.Item(0).Selected = True
        End If
        'Call ProcessLastCommandsListView to shorten the LastCommandsListView and rebuild the command string
        globalBuildCommandString_ = True
        ' The build flag is set again before this second pass, which restores the normal view and
        ' rebuilds the command string.
        ProcessLastCommandsListView(False, False, False, False, False)
    End Function
    'This event is fired when an item is selected from the LastCommandsListView
    'Manually handle Help by executing the help when the particular "| Help" MyListviewItem is selected
    Private Sub LastCommandsListView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LastCommandsListView.Click
        If globalEnableExecutionTracing_ Then
            ' When tracing is on, the handler name is appended to the trace box.
            ExecutionTracingTextBox.Text &= " LastCommandsListView_Click" & vbNewLine
        End If
        'Ensure that an item is selected and check if the Help item was selected.  If so, execute it.
        If globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem <> -1 AndAlso globalCurrentMyListviewItemsBranch_.Item(globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem).NameText = "Help" Then
            'Execute Help
            ExecuteHelp()
        End If
    End Sub
    'Event to catch that the LastCommandsListView was double-clicked, synchronize the focus and data of the user-interface controls
    Private Sub LastCommandsListView_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LastCommandsListView.DoubleClick
        PassFocus()
    End Sub
    'This event is fired when an item is checked or unchecked in LastCommandsListView
    'Update the checked state of the current item in the current listview items branch
    Private Sub LastCommandsListView_ItemChecked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles LastCommandsListView.ItemChecked
        If globalEnableExecutionTracing_ Then
            ExecutionTracingTextBox.Text &= " LastCommandsListView_ItemChecked" & vbNewLine
        End If
        'Store the index of the modified item
        globalLastListviewModifiedItemIndex_ = LastCommandsListView.Items(e.Item.Index).Index
        'If globalCallFromExposeAndPopulateNextListview_ is true don't run this subroutine
        'If globalCallFromResetListView_ is true don't run this subroutine
        If globalCallFromExposeAndPopulateNextListview_ = False And globalCallFromResetListView_ = False And globalCallFromLastCommandsListViewItemChecked_ = False Then
            'Check the item if the "e.Item.Checked" is True
            If e.Item.Checked = True Then
                'Check the "InputCheckBox" control if True
                If (globalCurrentMyListviewItemsBranch_.Item(e.Item.Index).InputControlType = 2) Or (globalCurrentMyListviewItemsBranch_.Item(e.Item.Index).InputControlType = 6) Then
                    'Check the corresponding item in the "currentMyListviewItemTree_"
                    globalCurrentMyListviewItemsBranch_.Item(e.Item.Index).IsChecked = True
                    'Check the InputCheckBox if the item checked is the selected item in the LastCommandsListView
                    If (LastCommandsListView.SelectedItems.Count > 0 AndAlso globalLastListviewModifiedItemIndex_ = LastCommandsListView.SelectedItems(0).Index) Then
                        'Set the global variable to True to avoid double processing of the LastCommandsListView
                        globalCallFromLastCommandsListViewItemChecked_ = True
                        'Set the InputCheckBox control to checked if the item being checked in the listview is the one currently selected in the listview
                        InputCheckBox.Checked = True
                        'Reset the global variable after synchronizing the listview and the InputCheckBox control
                        globalCallFromLastCommandsListViewItemChecked_ = False
                    End If
                End If
                'Check the item in the current listview items branch
                globalCurrentMyListviewItemsBranch_.Item(e.Item.Index).IsCheckedInListview = True
                'Process exclusivity of list items on next build process
                globalProcessItemsExclusivity_ = True
                'Handle the exclusive item colors on the next build process
                globalProcessItemsColors_ = True
                'rebuild the command string unless we are executing a multi input change which triggers this index changed event
                'In a multi input change we set the globals ourself and don't want to rebuild the string yet.
                If globalCallFromMultiInputTextChanged_ = False Then
                    ' This only requests the rebuild. The build itself happens in the
                    ' ProcessLastCommandsListView call at the end of this handler.
                    globalBuildCommandString_ = True
                End If
                'If the item is not Checked
            Else
                ' Only non-read-only items may be unchecked. The Else branch puts the check mark
                ' back.
                If globalCurrentMyListviewItemsBranch_.Item(e.Item.Index).IsReadOnly = False Then
                    ' Types 2 and 6 are the types that carry a checkbox, as ClearSelected_Click
                    ' shows. Only for these is the item's IsChecked value and the InputCheckBox
                    ' kept in step.
                    If (globalCurrentMyListviewItemsBranch_.Item(e.Item.Index).InputControlType = 2) Or (globalCurrentMyListviewItemsBranch_.Item(e.Item.Index).InputControlType = 6) Then
                        'Uncheck the corresponding item in the current listview items branch
                        globalCurrentMyListviewItemsBranch_.Item(e.Item.Index).IsChecked = False
                        'Uncheck the InputCheckBox if the item currently selected in the LastCommandsListView is the one unchecked
                        If (LastCommandsListView.SelectedItems.Count > 0 AndAlso globalLastListviewModifiedItemIndex_ = LastCommandsListView.SelectedItems(0).Index) Then
                            'Set the global variable to True to avoid double processing of the LastCommandsListView
                            globalCallFromLastCommandsListViewItemChecked_ = True
                            'Set the InputCheckBox control to unchecked if the item being unchecked in the listview is the one currently selected in the listview
                            InputCheckBox.Checked = False
                            'Reset the global variable after synchronizing the listview and the InputCheckBox control
                            globalCallFromLastCommandsListViewItemChecked_ = False
                        End If
                    End If
                    'Uncheck the corresponding item in the currentMyListviewItemTree_
                    globalCurrentMyListviewItemsBranch_.Item(e.Item.Index).IsCheckedInListview = False
                    'Remove the exclusive highlighting of items with the next build
                    globalProcessItemsColors_ = True
                    'rebuild the command string unless we are executing a multi input change which triggers this index changed event
                    'In a multi input change we set the globals ourself and don't want to rebuild the string yet.
                    If globalCallFromMultiInputTextChanged_ = False Then
                        ' As above, this only requests the rebuild for the call at the end of the
                        ' handler.
                        globalBuildCommandString_ = True
                    End If
                Else
                    'Don't let read only item be unchecked.
                    'globalCallFromLastCommandsListViewItemChecked_ is set true so this is not processed again.
                    globalCallFromLastCommandsListViewItemChecked_ = True
                    ' Checking the item again raises ItemChecked once more. The guard flag set
                    ' just above makes that nested call skip all processing, so a read-only item
                    ' stays checked and nothing is rebuilt.
                    e.Item.Checked = True
                    ' The guard must be cleared right after. While it is True, every later check
                    ' event in this listview is ignored.
                    globalCallFromLastCommandsListViewItemChecked_ = False
                End If
            End If
            'Process Switch sharing
            ProcessSharedItems(e.Item.Index, True)
            'Execute item exclusivity
            ProcessListviewItemFlags()
            'Process changes in the LastCommandsListview
            ProcessLastCommandsListView(False, False, False, False, False)
        End If
    End Sub
    'Event called when an item in the LastCommandsListView has been dragged
    'Manually handle Help by executing the help when the particular "| Help" MyListviewItem is selected
    Private Sub LastCommandsListView_ItemDrag(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles LastCommandsListView.ItemDrag
        'Ensure that an item is selected and check if the Help item was selected.  If so, execute it.
        If globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem <> -1 AndAlso globalCurrentMyListviewItemsBranch_.Item(globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem).NameText = "Help" Then
            'Execute Help
            ExecuteHelp()
        End If
        'Pass the focus to specify that an event has occured in the LastCommandsListView box
        PassFocus()
    End Sub
    'This event is called when the visibility of the LastCommandsListView groupbox is changed.
    'Enable or disable the ResetAllButton based on visibility
    Private Sub LastCommandsListViewGroupBox_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LastCommandsListViewGroupBox.VisibleChanged
        'Enable or disable the ResetAllButton based on visibility
        If LastCommandsListViewGroupBox.Visible = True Then
            ' The quote menu item reappears only through
            ' LastCommandsListView_SelectedIndexChanged.
            ResetAllButton.Enabled = True
        Else
            ' The quote option belongs to the last list, so it is hidden together with that group.
            AutomaticQuoteMarksToolStripMenuItem.Visible = False
            ResetAllButton.Enabled = False
        End If
    End Sub

    'This Event is fired when an item in the LastCommandsListView is selected
    'This Event processes the input controls with the corresponding data controls from the LastCommandsListView.
    'This ensures that the information between the LastCommandsListView data structure and the information of the input controls
    'are synchronized.  This is partially handled by "PassFocus" but can also be handled by the code in this event
    'when calling from procedure "ExposeAndPopulateNextListview" (since the calls from this event procedure are "focus" free.
    Private Sub LastCommandsListView_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LastCommandsListView.SelectedIndexChanged
        If globalEnableExecutionTracing_ Then
            ExecutionTracingTextBox.Text &= " LastCommandsListView_SelectedIndexChanged" & vbNewLine
        End If
        'Verify that there are items selected
        If LastCommandsListView.SelectedItems.Count > 0 Then
            'Store the index of the selected item
            globalCommandsListviewCurrentlySelected_(7) = LastCommandsListView.SelectedItems.Item(0).Index

            'Store the index of the previously selected item
            If CommandsListView1.Visible = True And CommandsListView2.Visible = False Then
                ' Each of these blocks runs only when listview N is visible and N+1 is not, so
                ' only the deepest visible commands listview decides which branch owns the last
                ' list. The previous selection must be read before it is overwritten, because
                ' ExecuteHelp restores it from slot 7.
                globalCommandsListviewPreviouslySelected_(7) = currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.CurrentlySelectedItem
                'Store the index of the currently selected item
                currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.CurrentlySelectedItem = LastCommandsListView.SelectedItems(0).Index
            End If
            If CommandsListView2.Visible = True And CommandsListView3.Visible = False Then
                globalCommandsListviewPreviouslySelected_(7) = currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(2)).SubListviewItems.CurrentlySelectedItem
                'Store the index of the currently selected item
                currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(2)).SubListviewItems.CurrentlySelectedItem = LastCommandsListView.SelectedItems(0).Index
            End If
            If CommandsListView3.Visible = True And CommandsListView4.Visible = False Then
                globalCommandsListviewPreviouslySelected_(7) = currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(2)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(3)).SubListviewItems.CurrentlySelectedItem
                'Store the index of the currently selected item
                currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(2)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(3)).SubListviewItems.CurrentlySelectedItem = LastCommandsListView.SelectedItems(0).Index
            End If
            If CommandsListView4.Visible = True And CommandsListView5.Visible = False Then
                globalCommandsListviewPreviouslySelected_(7) = currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(2)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(3)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(4)).SubListviewItems.CurrentlySelectedItem
                'Store the index of the currently selected item
                currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(2)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(3)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(4)).SubListviewItems.CurrentlySelectedItem = LastCommandsListView.SelectedItems(0).Index
            End If
            If CommandsListView5.Visible = True And CommandsListView6.Visible = False Then
                globalCommandsListviewPreviouslySelected_(7) = currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(2)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(3)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(4)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(5)).SubListviewItems.CurrentlySelectedItem
                'Store the index of the currently selected item
                currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(2)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(3)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(4)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(5)).SubListviewItems.CurrentlySelectedItem = LastCommandsListView.SelectedItems(0).Index
            End If
            ' No listview lies beyond the sixth, so its visibility alone is enough here.
            If CommandsListView6.Visible = True Then
                globalCommandsListviewPreviouslySelected_(7) = currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(2)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(3)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(4)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(5)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(6)).SubListviewItems.CurrentlySelectedItem
                'Store the index of the currently selected item
                currentMyListviewItemTree_(globalCurrentMyListviewTreeIndex_).Item(globalCommandsListviewCurrentlySelected_(1)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(2)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(3)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(4)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(5)).SubListviewItems.Item(globalCommandsListviewCurrentlySelected_(6)).SubListviewItems.CurrentlySelectedItem = LastCommandsListView.SelectedItems(0).Index
            End If
            '* Begin selecting the item in the current listview items subbranch
            globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem = LastCommandsListView.SelectedItems(0).Index
            'If the last command item is a switch and can include a value, then let the user set the quote checkbox option
            Select Case globalCurrentMyListviewItemsBranch_.Item(globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem).InputControlType
                ' Types 1, 5 and 6 are the ones with a text value, as ClearSelected_Click shows.
                ' Only these offer the automatic quote option, loaded from the item's own
                ' QuoteIfSpace setting.
                Case 1, 5, 6
                    AutomaticQuoteMarksToolStripMenuItem.Checked = globalCurrentMyListviewItemsBranch_.Item(globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem).QuoteIfSpace
                    AutomaticQuoteMarksToolStripMenuItem.Visible = True
                Case Else
                    AutomaticQuoteMarksToolStripMenuItem.Visible = False
            End Select
            ' The item's stored values are copied into the input controls during the
            ' ProcessLastCommandsListView call below.
            globalLoadItemDataFromTreeIntoControls_ = True
            'Build the string when ExposeAndPopulate is executing
            If globalCallFromExposeAndPopulateNextListview_ = True Then
                globalBuildCommandString_ = True
            End If
            'set globalProcessItemsColors_ only if not currently ExposeAndPopulate is executing
            'Otherwise an exception could occure because of a mismatch of lastlistviewitems and itemstruct
            If globalCallFromExposeAndPopulateNextListview_ = False Then
                globalProcessItemsColors_ = True
            End If
            ' This single call applies every flag set above. Flags set without it take effect only
            ' at the next call.
            ProcessLastCommandsListView(False, False, False, False, False)
        End If
    End Sub
    'Event: called when the History Listview has been double-clicked
    'Execute the command selected.
    Private Sub HistoryListView_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HistoryListView.DoubleClick
        ExecuteCMDForHistoryListview()
    End Sub

    'This event is called when a key is pressed with the history list box having the focus
    'Enter key executes the current selection
    Private Sub HistoryListView_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HistoryListView.KeyUp
        If (e.KeyCode = Keys.Enter) Then
            ExecuteCMDForHistoryListview()
        End If
    End Sub
    'Procedure: Called in the event of a NORMAL double-click, keyup, or other selection that will execute the command in the history listview.
    Public Function ExecuteCMDForHistoryListview() As Integer
        'If only one item is selected then it's OK to execute the command selected
        If HistoryListView.SelectedIndices.Count = 1 Then
            'Cancel the history capture, otherwise everything in the listview will be added to it.
            globalCaptureHistory_ = False
            globalFalseReturnPress_ = False
            ' Only a single selected history entry is executed, and its text is trimmed first.
            ExecuteCMD(Trim(HistoryListView.SelectedItems(0).Text), False)
        End If
    End Function
    'Puts the focus back on the relevant user-control when the history listview has the focus
    Private Sub HistoryListView_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HistoryListView.MouseClick
        'Call by a left mouse click event only, not the a right-click event!
        If e.Button = Windows.Forms.MouseButtons.Left Then
            PassFocus()
        End If
    End Sub

    'When an item is selected in the History Listview, enable copying and expose the selected history item in the command box
    Private Sub HistoryListView_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HistoryListView.SelectedIndexChanged
        If HistoryListView.SelectedIndices.Count > 0 Then
            ' Copy works for any number of selected entries. Only a single selection is shown in
            ' the command box.
            CopySelectedToolStripMenuItem.Enabled = True
            If HistoryListView.SelectedIndices.Count = 1 Then
                'Expose the selected history item string in the command box
                GoToHistory(HistoryListView.SelectedIndices(0))
            End If
        Else
            CopySelectedToolStripMenuItem.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Unlike the Execute button, this passes the untrimmed text and True as the second argument.
    ''' </summary>
    Private Sub PasteCommandButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteCommandButton.Click
        'If there's something in the command box then execute it first!
        If Len(CommandBox.Text) > 0 Then
            'Temporarily set the FalseReturnPress off, just in case...
            globalFalseReturnPress_ = False
            'Execute the command line and reset the textbox with any myListviewItem errors
            ExecuteCMD(CommandBox.Text, True)
        End If
    End Sub

    'Action that attempts to append a pipe symbol and then waits for the shell to exit, after which it activates the application
    Private Sub AppendPipeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AppendPipeMenuItem.Click
        'Attempt to append a pipe, just like the "|" key on the keypad!
        'The command line shell needs the focus to receive the pipe that is sent to its window.
        'As soon as Form1 is given focus again, the pipe may be lost.

        'Must be in this order....otherwise Form1 will steal focus right at the end and the pipe will not be sent!

        If process_.HasExited = False Then
            ' AppActivate brings the shell window to the front so that SendKeys types into it
            ' rather than into this form.
            AppActivate(process_.Id)
            ' SendWait blocks until the keys have been processed, which must happen before this
            ' form takes focus back.
            SendKeys.SendWait(" | ")
            ' WaitForExit(500) acts as a pause of at most 500 ms. It returns early only if the
            ' shell exits.
            process_.WaitForExit(500)
            ' Focus comes back to this form only after the keys have been sent and the pause has
            ' ended.
            Me.Activate()
        Else
            ' If the shell has exited, it is started again from the same Process object and no
            ' pipe is sent.
            process_.Start()
            process_.WaitForExit(500)
            Me.Activate()
        End If
    End Sub
    'Function to find a command by searching the switches of the commands and their sub items in the MylistviewItemtree,
    'continuing from the position of the previous search
    Private LastSearchString_ As String
    Private LastBranchNo_ As Integer
    Private LastComIndex_ As Integer
    Private LastTreeIndex_ As Integer
    Public Function FindCommand() As Integer
        '* Use the VB InStr function for a case-insensitive, first occurence
        Dim I_ As Integer
        Dim J_ As Integer
        Dim P_ As Integer
        Dim pos_ As Integer
        Dim t As Integer
        Dim scmd As String

        'if no command is typed then exit, do nothing...
        If Trim(CommandSearchTextBox.Text).Length > 0 Then
            ' Last index of the tree array. With an empty array, the loop below does not run and
            ' the error flash starts.
            t = currentMyListviewItemTree_.Length - 1
            'the new command is scmd
            scmd = Trim(CommandSearchTextBox.Text)
            'Check if we are checking the same command from previous search, then skip the ones already checked.
            If (scmd <> LastSearchString_) Then
                'New Command to search for, so reset the search from the beginning
                LastBranchNo_ = 0
                ' When the search text changes, the search starts again from the first tree,
                ' branch and sub-item.
                LastComIndex_ = 0
                LastTreeIndex_ = 0
            End If
            ' With the same text as before, the search continues from the tree of the last match.
            ' Reaching the end without a match resets LastTreeIndex_, so the next search wraps to
            ' the beginning.
            For P_ = LastTreeIndex_ To t
                'Loop starts from last branch index
                For I_ = LastBranchNo_ To currentMyListviewItemTree_(P_).Count - 1
                    ' InStr is 1-based and returns 0 when the text is not found.
                    pos_ = InStr(currentMyListviewItemTree_(P_).Item(I_).Switch, scmd, CompareMethod.Text)
                    ' Both tests must hold, and the Left test requires the switch to start with
                    ' the search text. Under Option Compare Text, the = comparison ignores case,
                    ' like the InStr call.
                    If pos_ > 0 And Strings.Left(currentMyListviewItemTree_(P_).Item(I_).Switch, scmd.Length) = scmd Then
                        globalCurrentMyListviewTreeIndex_ = P_
                        ' The next search with the same text resumes at the branch after this
                        ' match. LastComIndex_ is left as it is.
                        LastBranchNo_ = I_ + 1
                        ' the last saved tree index and search string are the current ones
                        LastTreeIndex_ = P_
                        LastSearchString_ = scmd
                        ' The match is stored as the tree's selection before the listviews are
                        ' exposed from the first level.
                        currentMyListviewItemTree_(P_).CurrentlySelectedItem = I_
                        ExposeAndPopulateNextListview(1, 0, True)
                        Exit Function
                    End If
                    'Loop through the sub items of the branch starting from the last command index
                    For J_ = LastComIndex_ To currentMyListviewItemTree_(P_).Item(I_).SubListviewItems.Count - 1
                        pos_ = InStr(currentMyListviewItemTree_(P_).Item(I_).SubListviewItems.Item(J_).Switch, scmd, CompareMethod.Text)
                        If pos_ > 0 And Strings.Left(currentMyListviewItemTree_(P_).Item(I_).SubListviewItems.Item(J_).Switch, scmd.Length) = scmd Then
                            ' The resume point is both a branch and a sub-item offset. For
                            ' example, a match at branch 3, sub-item 5 makes the next search start
                            ' at branch 3, with its sub-items scanned from index 6.
                            LastBranchNo_ = I_
                            LastComIndex_ = J_ + 1
                            LastTreeIndex_ = P_
                            LastSearchString_ = scmd
                            globalCurrentMyListviewTreeIndex_ = P_
                            ' Both the branch and sub-item selections are stored before the
                            ' listviews are exposed.
                            currentMyListviewItemTree_(P_).CurrentlySelectedItem = I_
                            currentMyListviewItemTree_(P_).Item(I_).SubListviewItems.CurrentlySelectedItem = J_
                            ExposeAndPopulateNextListview(1, 0, True)
                            Exit Function
                        End If
                    Next
                    ' The sub-item offset applies only to the first branch scanned after resuming.
                    ' Every later branch is scanned from sub-item 0.
                    LastComIndex_ = 0
                Next
                ' Likewise, the branch offset applies only to the tree where the search resumes.
                ' Later trees start at branch 0.
                LastBranchNo_ = 0
            Next

            'for the next command-cmd search start searching from the first command
            LastTreeIndex_ = 0
            'Start the timer to flash the command box with the error message.
            Timer1.Enabled = True
        End If

    End Function
    'Timer callback routine which toggles the text color of the command box between black and white and shows the
    'find command error message each time the tick event is called.  The timer is started from the FindCommand Function
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Static keeps the count between ticks. It is reset to 0 when the flashing stops, so the
        ' next error flashes the full number of times.
        Static findCommandTimes As Integer = 0

        ' Counts 0 to 5 give six colour toggles. The seventh tick stops the timer and leaves the
        ' error message in the command box.
        If (findCommandTimes > 5) Then
            Timer1.Enabled = False
            findCommandTimes = 0
        Else
            If (CommandBox.ForeColor = System.Drawing.Color.Black) Then
                CommandBox.ForeColor = System.Drawing.Color.White
            Else
                CommandBox.ForeColor = System.Drawing.Color.Black
            End If
            ' The message is written on every tick. It is replaced only when
            ' RefreshOnFindCommandError rebuilds the string.
            CommandBox.Text = findCommandErrorMessage_
            findCommandTimes += 1
        End If
    End Sub
    'Enable or disable the cut, copy, paste and clear commands depending on
    'whether the command box or the multi-input text box has focus and contains text.
    Public Function ProcessCutCopyPasteStates() As Integer
        'Copy is enabled when the focused box has text; cut is not allowed from the command box.
        'Paste is enabled when text is available on the clipboard and the multi-input text box has focus.
        If (Not disposing) Then
            ' Nothing is updated while the form is being disposed. All operands of And and Or are
            ' evaluated, since these operators do not short-circuit.
            If ((MultiInputText.Focused = True And MultiInputText.Text.Length > 0) Or (CommandBox.Focused = True And CommandBox.Text.Length > 0)) Then
                CopyToolStripButton.Enabled = True
                CopyMenuItem.Enabled = True
                CopyToolStripMenuItem.Enabled = True
                ' Cut is never offered from the command box, only copy.
                If (CommandBox.Focused = False) Then
                    CutToolStripButton.Enabled = True
                    CutMenuItem.Enabled = True
                    CutToolStripMenuItem.Enabled = True
                Else
                    CutToolStripButton.Enabled = False
                    CutMenuItem.Enabled = False
                    CutToolStripMenuItem.Enabled = False
                End If
            Else
                CopyToolStripButton.Enabled = False
                CutToolStripButton.Enabled = False
                CopyMenuItem.Enabled = False
                CutMenuItem.Enabled = False
                CopyToolStripMenuItem.Enabled = False
                CutToolStripMenuItem.Enabled = False
            End If

            ' Paste is offered only into the multi-input box, and only while it has focus.
            If Clipboard.ContainsData(DataFormats.Text) And MultiInputText.Focused = True And Not CommandBox.Focused() Then
                PasteToolStripButton.Enabled = True
                PasteMenuItem.Enabled = True
                PasteToolStripMenuItem.Enabled = True
            Else
                PasteToolStripButton.Enabled = False
                PasteMenuItem.Enabled = False
                PasteToolStripMenuItem.Enabled = False
            End If

            ' Clear depends only on the multi-input text, not on which control has focus.
            If MultiInputText.Text.Length > 0 Then
                ClearToolStripMenuItem.Enabled = True
            Else
                ClearToolStripMenuItem.Enabled = False
            End If
        End If
    End Function


    ''' <summary>
    ''' The local is never assigned, so this returns the type's default value.
    ''' </summary>
    Public Function InitializeMylisviewItemStruct() As MyListviewItemStruct
        Dim dummy_mylistviewitem As MyListviewItemStruct

        Return dummy_mylistviewitem
    End Function

    'Event handles the KeyUp event of the CommandSearchTextBox control.
    Private Sub CommandSearchTextBox_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CommandSearchTextBox.KeyUp
        ' Key value 13 is Enter.
        If e.KeyValue = 13 Then
            FindCommand()
        End If
        Exit Sub
    End Sub
    Private Sub FindCommandButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindCommandButton.Click
        'Search for the command
        FindCommand()
        '* Put the focus back on the search box
        CommandSearchTextBox.Focus()
    End Sub
    'These event procedures handle the selection from the toolbar items from the MenuStrip
    Private Sub MenuItem8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        ' Each menu item opens one fixed tree by its index, so these indices must follow the order
        ' of the tree array.
        globalCurrentMyListviewTreeIndex_ = 4
        ExposeAndPopulateNextListview(1, 0, True)
    End Sub
    Private Sub MenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem18.Click
        globalCurrentMyListviewTreeIndex_ = 7
        ExposeAndPopulateNextListview(1, 0, True)
    End Sub
    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
        globalCurrentMyListviewTreeIndex_ = 6
        ExposeAndPopulateNextListview(1, 0, True)
    End Sub
    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpSubMenuItem.Click

        Dim folder As String = System.Environment.GetEnvironmentVariable("windir")
        Dim fi As System.IO.FileInfo
        Dim path As String
        ' The relative file name is resolved against the current working directory.
        fi = My.Computer.FileSystem.GetFileInfo("CX Help.chm")
        path = fi.FullName
        Dim retval As Integer
        ' hh.exe is started from the Windows folder given by the windir variable.
        retval = Shell(folder & "\hh.exe " & path, AppWinStyle.NormalFocus)
    End Sub
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        AboutBox1.Show()
    End Sub
    Private Sub MenuItem6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        Me.Close()
    End Sub
    Private Sub ClearSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearSelected.Click
        '* Clear the current selections value by clearing only the input controls corresponding to the currently selected
        '* listview item
        Dim l_ As Integer
        'set the item
        If globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem >= 0 Then
            ' CurrentlySelectedItem is -1 when nothing is selected. The test above skips that
            ' case.
            l_ = globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem
            If Not globalCurrentMyListviewItemsBranch_.Item(l_).IsReadOnly Then
                Select Case globalCurrentMyListviewItemsBranch_.Item(l_).InputControlType
                    Case 1
                        MultiInputText.Text = ""
                    Case 2
                        InputCheckBox.Checked = False
                    Case 4
                        ' Index 0 selects the first entry of the combo box.
                        CType(DataGridComboBox1, ComboBox).SelectedIndex = 0
                    Case 5
                        CType(DataGridComboBox1, ComboBox).SelectedIndex = 0
                        MultiInputText.Text = ""
                    Case 6
                        MultiInputText.Text = ""
                        InputCheckBox.Checked = False
                End Select
                ' The cleared controls are written into the command string by this pass.
                ProcessLastCommandsListView(False, False, False, False, False)
            Else
                ' Read-only items keep their values. Only a message is shown.
                MsgBox("Green colored switches are read-only", vbOKOnly + vbInformation, "Exception")
            End If
        End If
    End Sub
    Private Sub ClearAllCheckboxesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearAllCheckboxesToolStripMenuItem.Click
        Dim m_ As Integer
        Dim command_ As Integer
        m_ = globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem
        'The listview to clear is the "LastCommandsListView" listview
        'Clear all checked items that are not read-only
        For command_ = 0 To LastCommandsListView.Items.Count - 1
            ' The listview index is used directly as the branch index. This relies on the branch
            ' holding the same items in the same order as LastCommandsListView.
            If Not globalCurrentMyListviewItemsBranch_.Item(command_).IsReadOnly Then
                ' Each actual change raises LastCommandsListView_ItemChecked, which rebuilds once
                ' per item.
                LastCommandsListView.Items(command_).Checked = False
            End If
        Next

        'Call the procedures to make sure the checkboxes are processed
        globalProcessItemsExclusivity_ = True

        globalBuildCommandString_ = True
        globalLoadItemDataFromTreeIntoControls_ = True
        globalProcessItemsColors_ = True
        ' A final full pass applies exclusivity and colours and reloads the input controls after
        ' all items are unchecked.
        ProcessLastCommandsListView(False, False, False, False, False)
    End Sub
    Private Sub StopExecutionButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopExecutionButton.Click
        If Not process_.HasExited Then
            'activate the shell window and send the ^C to
            'terminate the foreground operation
            AppActivate(process_.Id)

            ' In SendKeys, ^ is the Ctrl modifier. No pause or reactivation follows here, so the
            ' shell keeps the focus.
            SendKeys.SendWait("^C")
        Else
            ' The shell is restarted when it has exited, and nothing is sent to it.
            process_.Start()
        End If
    End Sub
    Private Sub ClearOutputScreenButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearOutputScreenButton.Click
        If Not process_.HasExited Then
            AppActivate(process_.Id)
            ' {ENTER} is the SendKeys code for the Enter key, so cls is submitted as a command.
            SendKeys.SendWait("Cls {ENTER}")
            process_.WaitForExit(500)
            Me.Activate()
        Else
            process_.Start()
            ' As with the pipe, the shell is restarted and nothing is typed into it.
            process_.WaitForExit(500)
            Me.Activate()
        End If
    End Sub
    Private Sub ExecuteCommandButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExecuteCommandButton.Click
        'Temporarily set the FalseReturnPress off, just in case...
        globalFalseReturnPress_ = False
        'Execute the command line and reset the textbox with any myListviewItem errors
        ExecuteCMD(Trim(CommandBox.Text), False)
    End Sub
    Private Sub ListviewResetButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetAllButton.Click
        'Reset the LastCommandsListView which also resets all related listviews as well as the related input controls!
        'Note: This is not the same as changing any values in the input controls
        '* Exit the subroutine if the listview is not visible
        If Not LastCommandsListView.Visible Then
            ' With the last listview hidden, there is no branch to reset.
            Exit Sub
        End If
        ' The listview and branch are reset before the input controls are cleared and the flags
        ' are set for the rebuild below.
        ResetListView(LastCommandsListView, globalCurrentMyListviewItemsBranch_)
        ClearAndHideInputControls(False, False)
        globalProcessItemsColors_ = True
        'Set the build command string flag to true to rebuild the command string
        globalBuildCommandString_ = True
        'Load all the items in this branch
        globalLoadItemDataFromTreeIntoControls_ = True
        'This is used to keep the last command string in the dhcp scope command which is needed to resubmit the scope
        ' and is used only for this purpose.

        If globalCurrentMyListviewItemsBranch_.ParentName = "Netsh DHCP Server MScope Set MScope" Then
            globalDHCPMscope_ = ""
            ' The switch text of this fixed tree node is reset to its plain name. The index path
            ' must match the tree layout.
            NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).Switch = "MScope"
        ElseIf globalCurrentMyListviewItemsBranch_.ParentName = "Netsh DHCP Server Scope Set Scope" Then
            globalDHCPScope_ = ""
            ' The same applies to the Scope node, one position further along in the same branch.
            NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).Switch = "Scope"
        End If
        ProcessLastCommandsListView(False, False, False, False, False)
    End Sub

    'Puts the word selected in the auto-complete listbox into the multi-input text box
    Public Function ProcessAutoCompleteSelect() As Integer
        '* Check if an entry has been selected by the user from the auto-complete listbox.
        If AutocompleteListBox.SelectedItems.Count > 0 Then
            'Send the selected word to the multi-input text box

            MultiInputText.Text = AutocompleteListBox.Items(AutocompleteListBox.SelectedIndex).ToString()

            ' The command string is rebuilt from the new word before the focus moves back to the
            ' input controls.
            ProcessLastCommandsListView(False, False, False, False, False)
            PassFocus()
            ' The caret is set last, after PassFocus, and placed after the inserted word so typing
            ' continues from there.
            MultiInputText.SelectionStart = MultiInputText.TextLength + 1
            MultiInputText.SelectionLength = 0

        End If
    End Function
    Private Sub AutocompleteListBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutocompleteListBox.Click
        'Mandatory to do two things.
        'First, to add the selected word from autocompletelistbox to the multi-input text box.
        'Second, make the text box the active control and put the cursor immediately after the word so the user can continue typing from that point on
        ProcessAutoCompleteSelect()
    End Sub

    'This function restores the command string after an error is displayed during execution of the find_cmd
    Public Function RefreshOnFindCommandError() As Integer
        '* If the command string is still showing the error message and the focus is removed from the CommandSearchTextBox
        '* box then delete the error message and rebuild the command string.
        If CommandBox.Text = findCommandErrorMessage_ Then
            'Call the default to build the command string
            globalBuildCommandString_ = True
            ' Rebuilding the command string overwrites the error message.
            ProcessLastCommandsListView(False, False, False, False, False)
        End If
    End Function


    Private Sub CommandSearchTextBox_Lostfocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CommandSearchTextBox.LostFocus
        ' While the find button is selected, leaving the search box keeps the error message on
        ' screen.
        If FindCommandButton.Selected = False Then
            RefreshOnFindCommandError()
        End If
        Exit Sub
    End Sub

    Private Sub CommandSearchTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CommandSearchTextBox.TextChanged
        ' Any edit to the search text replaces a showing error message with the rebuilt command
        ' string.
        RefreshOnFindCommandError()
        ' A text made only of spaces still enables the button, but FindCommand trims it and does
        ' nothing.
        If CommandSearchTextBox.Text.Length > 0 Then
            FindCommandButton.Enabled = True
        Else
            FindCommandButton.Enabled = False
        End If
    End Sub


    Private Sub CommandBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandBox.GotFocus
        ' The cut, copy and paste states depend on which box has focus, so they are refreshed
        ' whenever focus enters or leaves.
        ProcessCutCopyPasteStates()
    End Sub


    Private Sub CommandBox_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CommandBox.KeyUp
        If (e.KeyCode = Keys.Enter) Then
            globalFalseReturnPress_ = False
            ' Enter executes the trimmed command box text, the same as the Execute button.
            ExecuteCMD(Trim(CommandBox.Text), False)
        End If
    End Sub
    Private Sub CommandBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommandBox.LostFocus
        ProcessCutCopyPasteStates()
    End Sub

End Class
