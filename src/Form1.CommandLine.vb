' Turns the selected command-tree entry into input controls, and turns the collected list entries
' into a command line that is coloured for display and typed into a running console process.
' LoadListviewItemDataFromTreeIntoControls picks which input group boxes to show from the entry's
' InputControlType and fills them, then ProcessBrowseButton fits the text box around the browse
' button. CollectAllListViewData gathers switches and values into a CommandStructArray indexed by
' SyntaxID, ColourFormatToCommandTextBox renders that array, and ExecuteCMD escapes the final
' string with ProcessTextForSendKeys and sends it with SendKeys. State is shared through global
' fields such as globalCurrentMyListviewItemsBranch_ and the flags that ExecuteCMD resets at its
' end. Option Compare Text makes the = operator and InStr calls without an explicit method ignore
' case, so a check like the "Netsh" prefix also matches "netsh".
Option Compare Text

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the input controls that match the selected entry's InputControlType and copies its
    ''' stored values into them: 1 is text only, 2 checkbox only, 4 combo only, 5 combo plus text,
    ''' and 6 checkbox plus text. Other types change no group visibility. Nothing happens when
    ''' CurrentlySelectedItem is -1. No return value is assigned, so callers get 0.
    ''' </summary>
    Public Function LoadListviewItemDataFromTreeIntoControls(ByVal listView_ As ListView, ByVal inputCheckboxGroup_ As GroupBox, ByVal inputTextBox_ As TextBox, ByVal supplementaryData_ As ListviewItemSupplementaryDataStructArray) As Integer
        If globalEnableExecutionTracing_ Then
            ExecutionTracingTextBox.Text = ExecutionTracingTextBox.Text & " LoadListviewItemDataFromTreeIntoControls" & vbNewLine
        End If
        Dim listviewItemsCollection_ As ListView.ListViewItemCollection = listView_.Items
        Dim comboBoxItemsArray_ As MyComboBoxItemsStruct
        Dim checkBox_ As CheckBox
        Dim selecteditemisnow_ As Boolean
        Dim point_ As Point
        Dim sharedItemIndex_ As Integer
        Dim checkBoxControl_ As CheckBox
        ' Default location of the text group when it is the only input (type 1); types 5 and 6
        ' move it up to Y 190 to make room.
        point_.Y = 215
        point_.X = 4

        ' Both groups are enabled first because an earlier entry may have disabled them. The
        ' branches below disable them again only for read-only entries or, in type 5, for a
        ' matched combo value.
        MultiInputTextGroupBox.Enabled = True
        InputCheckGroupBox.Enabled = True

        Dim currentlyselecteditemindex_ As Integer = globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem

        If currentlyselecteditemindex_ <> -1 Then


            CaptureAutocomplete()
            ' globalMultiinputTextNoProcessing_ is True only while Clear runs, which marks the
            ' clear as programmatic for any code that checks the flag during it.
            globalMultiinputTextNoProcessing_ = True
            MultiInputText.Clear()
            globalMultiinputTextNoProcessing_ = False
            If globalCurrentMyListviewItemsBranch_.Item(currentlyselecteditemindex_).InputControlType = 1 Then
                inputCheckboxGroup_.Hide()
                DataGridComboBox1GroupBox.Hide()
                LastCommandsListView.Height = globalLastCommandsListviewDefaultHeight_

                MultiInputTextGroupBox.Location = point_
                MultiInputTextGroupBox.Show()


                ' globalMultiInputTextModified_ is False while the stored text is written and is
                ' set True afterwards. globalMultiInputTextProcessed_ is set only when the box
                ' held text before it was overwritten. Types 5 and 6 repeat the same pattern.
                globalMultiInputTextModified_ = False
                If Len(inputTextBox_.Text) > 0 Then
                    globalMultiInputTextProcessed_ = True
                End If
                sharedItemIndex_ = globalCurrentMyListviewItemsBranch_.Item(currentlyselecteditemindex_).SharedItemIndex

                ProcessSharedItems(currentlyselecteditemindex_, False)

                inputTextBox_.Text = globalCurrentMyListviewItemsBranch_.Item(currentlyselecteditemindex_).TextValue
                globalMultiInputTextModified_ = True
                If globalCurrentMyListviewItemsBranch_.Item(currentlyselecteditemindex_).IsReadOnly Then

                    MultiInputTextGroupBox.Enabled = False

                End If

            End If
            If globalCurrentMyListviewItemsBranch_.Item(currentlyselecteditemindex_).InputControlType = 2 Then
                inputCheckboxGroup_.Show()
                DataGridComboBox1GroupBox.Hide()
                MultiInputTextGroupBox.Hide()
                LastCommandsListView.Height = globalLastCommandsListviewDefaultHeight_

                ' Only the first child of the check group is used. It must be a CheckBox, or the
                ' implicit conversion throws.
                checkBoxControl_ = inputCheckboxGroup_.Controls.Item(0)


                ' Read-only entries keep whatever check state the box already had; the stored
                ' IsChecked is copied only for editable entries.
                If globalCurrentMyListviewItemsBranch_.Item(globalCurrentMyListviewItemsBranch_.CurrentlySelectedItem).IsReadOnly = False Then
                    If globalCurrentMyListviewItemsBranch_.Item(currentlyselecteditemindex_).IsChecked Then
                        If Not checkBoxControl_.Checked Then
                            checkBoxControl_.Checked = True
                        End If
                    Else
                        If checkBoxControl_.Checked Then
                            checkBoxControl_.Checked = False
                        End If

                    End If
                End If
                If globalCurrentMyListviewItemsBranch_.Item(currentlyselecteditemindex_).IsReadOnly Then

                    InputCheckGroupBox.Enabled = False

                End If

            End If
            If globalCurrentMyListviewItemsBranch_.Item(currentlyselecteditemindex_).InputControlType = 4 Then
                selecteditemisnow_ = True
                inputCheckboxGroup_.Hide()
                DataGridComboBox1GroupBox.Show()
                MultiInputTextGroupBox.Hide()
                DataGridComboBox1.BeginUpdate()
                DataGridComboBox1.Items.Clear()
                ' Index 0 is always "Unspecified", so tree combo item i appears at combo index i +
                ' 1.
                DataGridComboBox1.Items.Add("Unspecified")
                LastCommandsListView.Height = globalLastCommandsListviewDefaultHeight_
                For refival_ = 0 To globalCurrentMyListviewItemsBranch_.Item(currentlyselecteditemindex_).ComboBoxItems.Count - 1
                    DataGridComboBox1.Items.Add(globalCurrentMyListviewItemsBranch_.Item(currentlyselecteditemindex_).ComboBoxItems.Item(refival_).NameText)
                    globalCurrentMyListviewItemsBranch_.Item(currentlyselecteditemindex_).ComboBoxItems.Item(refival_).IsSelected = False
                    ' The item whose Switch equals the stored TextValue is selected; for example,
                    ' a match at ComboBoxItems index 2 sets SelectedIndex 3. IsSelected is cleared
                    ' on each item before the test, so after the loop it marks only matching
                    ' items.
                    If globalCurrentMyListviewItemsBranch_.Item(currentlyselecteditemindex_).ComboBoxItems.Item(refival_).Switch = globalCurrentMyListviewItemsBranch_.Item(currentlyselecteditemindex_).TextValue Then
                        globalCurrentMyListviewItemsBranch_.Item(currentlyselecteditemindex_).ComboBoxItems.Item(refival_).IsSelected = True
                        ' globalDataGridComboBox_1_ChangeD_ is cleared right before each
                        ' SelectedIndex assignment, here and in the other combo branches.
                        globalDataGridComboBox_1_ChangeD_ = False
                        selecteditemisnow_ = False
                        DataGridComboBox1.SelectedIndex = refival_ + 1
                    End If
                Next

                ' No item matched, so the combo falls back to "Unspecified".
                If selecteditemisnow_ Then
                    globalDataGridComboBox_1_ChangeD_ = False
                    DataGridComboBox1.SelectedIndex = 0

                End If

                DataGridComboBox1.EndUpdate()
            End If
            If globalCurrentMyListviewItemsBranch_.Item(currentlyselecteditemindex_).InputControlType = 5 Then


                selecteditemisnow_ = True
                inputCheckboxGroup_.Hide()
                DataGridComboBox1GroupBox.Show()
                Dim pointofmultiinputGroupbox_ As Point
                pointofmultiinputGroupbox_.Y = 190
                pointofmultiinputGroupbox_.X = 4
                MultiInputTextGroupBox.Location = pointofmultiinputGroupbox_
                ' Types 5 and 6 show the text group alongside another input, so the list is
                ' shortened to 185 and the text group moves up to Y 190.
                LastCommandsListView.Height = 185
                MultiInputTextGroupBox.Show()
                If globalCurrentMyListviewItemsBranch_.Item(currentlyselecteditemindex_).IsReadOnly Then

                    MultiInputTextGroupBox.Enabled = False

                End If

                DataGridComboBox1.BeginUpdate()
                DataGridComboBox1.Items.Clear()
                DataGridComboBox1.Items.Add("Unspecified")

                For refival_ = 0 To globalCurrentMyListviewItemsBranch_.Item(currentlyselecteditemindex_).ComboBoxItems.Count - 1

                    DataGridComboBox1.Items.Add(globalCurrentMyListviewItemsBranch_.Item(currentlyselecteditemindex_).ComboBoxItems.Item(refival_).NameText)
                    globalCurrentMyListviewItemsBranch_.Item(currentlyselecteditemindex_).ComboBoxItems.Item(refival_).IsSelected = False
                    ' Type 5 matches against TextAndComboTextValue rather than TextValue. A match
                    ' also disables the text group, which stays disabled until the enabling step
                    ' at the top of the next load.
                    If globalCurrentMyListviewItemsBranch_.Item(currentlyselecteditemindex_).ComboBoxItems.Item(refival_).Switch = globalCurrentMyListviewItemsBranch_.Item(currentlyselecteditemindex_).TextAndComboTextValue Then
                        globalCurrentMyListviewItemsBranch_.Item(currentlyselecteditemindex_).ComboBoxItems.Item(refival_).IsSelected = True
                        globalDataGridComboBox_1_ChangeD_ = False
                        selecteditemisnow_ = False
                        DataGridComboBox1.SelectedIndex = refival_ + 1
                        MultiInputTextGroupBox.Enabled = False
                    End If
                Next


                DataGridComboBox1.EndUpdate()
                globalMultiInputTextModified_ = False
                If Len(inputTextBox_.Text) > 0 Then

                    globalMultiInputTextProcessed_ = True
                End If
                inputTextBox_.Text = globalCurrentMyListviewItemsBranch_.Item(currentlyselecteditemindex_).TextValue
                globalMultiInputTextModified_ = True
                ' When no combo item matched, index 0 is selected and the text just loaded from
                ' TextValue is copied into TextAndComboTextValue. CollectAllListViewData reads
                ' that field for type 5 items.
                If selecteditemisnow_ Then
                    globalDataGridComboBox_1_ChangeD_ = False

                    DataGridComboBox1.SelectedIndex = 0
                    globalCurrentMyListviewItemsBranch_.Item(currentlyselecteditemindex_).TextAndComboTextValue = inputTextBox_.Text


                End If

            End If
            If globalCurrentMyListviewItemsBranch_.Item(currentlyselecteditemindex_).InputControlType = 6 Then

                inputCheckboxGroup_.Show()
                DataGridComboBox1GroupBox.Hide()
                Dim pointofmultiinputGroupbox_ As Point

                pointofmultiinputGroupbox_.Y = 190
                pointofmultiinputGroupbox_.X = 4
                MultiInputTextGroupBox.Location = pointofmultiinputGroupbox_
                LastCommandsListView.Height = 185
                MultiInputTextGroupBox.Show()


                checkBoxControl_ = inputCheckboxGroup_.Controls.Item(0)

                ' Unlike type 2, the check state is copied even for read-only entries, and the
                ' text box is filled from CheckboxAndTextboxValue instead of TextValue.
                If globalCurrentMyListviewItemsBranch_.Item(currentlyselecteditemindex_).IsChecked Then
                    If Not checkBoxControl_.Checked Then
                        checkBoxControl_.Checked = True
                    End If
                Else
                    If checkBoxControl_.Checked Then
                        checkBoxControl_.Checked = False
                    End If

                End If
                globalMultiInputTextModified_ = False
                If Len(inputTextBox_.Text) > 0 Then

                    globalMultiInputTextProcessed_ = True
                End If
                inputTextBox_.Text = globalCurrentMyListviewItemsBranch_.Item(currentlyselecteditemindex_).CheckboxAndTextboxValue

                globalMultiInputTextModified_ = True

            End If

            ' Runs for every selected entry, whatever its type, so MultiInputText is always
            ' resized for the current entry.
            ProcessBrowseButton(currentlyselecteditemindex_)


        End If


    End Function
    ''' <summary>
    ''' When the entry's BrowseDialogType is above 0, narrows MultiInputText by the browse button
    ''' width plus 3 pixels and shows the button. Otherwise it restores the width to the group width
    ''' minus globalControlsRightmargin_ and hides the button. Returns 0.
    ''' </summary>
    Public Function ProcessBrowseButton(ByVal selectedListViewItemIndex_ As Integer) As Integer
        If globalCurrentMyListviewItemsBranch_.Item(selectedListViewItemIndex_).BrowseDialogType > 0 Then
            ' The overlap test stops repeated calls from shrinking the box again once it already
            ' ends left of the button.
            If MultiInputText.Right > BrowseButton.Left Then
                MultiInputText.Width = MultiInputText.Width - (BrowseButton.Width + 3)
                BrowseButton.Visible = True
            End If
        Else
            MultiInputText.Width = MultiInputTextGroupBox.Width - globalControlsRightmargin_
            BrowseButton.Visible = False
        End If
    End Function
    ''' <summary>
    ''' Types a command into the console process process_ through SendKeys, or restarts the prompt
    ''' when that process has exited. Empty input, or any of globalFalseReturnPress_,
    ''' globalNoExecute_ or globalLoginFormEnterKeyDown_ being set, skips all work. paste_ leaves
    ''' the text at the prompt instead of pressing Enter. Returns 0.
    ''' </summary>
    Public Function ExecuteCMD(ByVal commStr_ As String, Optional ByVal paste_ As Boolean = False) As Integer

        commStr_ = Trim(commStr_)
        If globalEnableExecutionTracing_ Then
            ExecutionTracingTextBox.Text = ExecutionTracingTextBox.Text & " ExecuteCMD" & vbNewLine
        End If
        If commStr_.Length > 0 Then
            If Not globalFalseReturnPress_ And Not globalNoExecute_ And Not globalLoginFormEnterKeyDown_ Then
                If Not globalCallFromExecuteHelp_ Then
                    CaptureHistory()
                End If
                CaptureAutocomplete()
                Dim setting_ As My.MySettings
                setting_ = My.Settings
                ' The running total is kept in application settings and shown in the status bar.
                ' The increment comes before the process check, so a call that only restarts the
                ' prompt still counts.
                setting_.TotalExecutions = setting_.TotalExecutions + 1

                TotalExecutionsStatus.Text = My.Settings.TotalExecutions.ToString
                If Not process_.HasExited Then

                    ' Built from the trimmed text before escaping, so n equals the number of
                    ' characters the console receives; an escaped character such as {+} still
                    ' types a single character.
                    Dim caretBeginposition_ As String = "{LEFT " & Len(commStr_) & "}"
                    commStr_ = ProcessTextForSendKeys(commStr_)
                    Try

                        AppActivate(process_.Id)
                    Catch errore_ As Exception
                        MsgBox("CX could not create the command prompt window due to system error. Please try restarting CX and if that does not work, try restarting your system.", MsgBoxStyle.Critical)
                        globalLoginFormEnterKeyDown_ = False
                        globalFalseReturnPress_ = True
                        Exit Function
                    End Try

                    ' When the text starts with a lower-case letter or digit, a "*" is typed
                    ' first. The caret then moves left n characters to sit just after it, and
                    ' Backspace removes it. For "dir", "*dir" is typed, {LEFT 3} puts the caret
                    ' after "*", and Backspace leaves "dir" before Enter. The test reads the
                    ' escaped string, so text starting with a special character takes the else
                    ' branch.
                    If Char.IsLower(commStr_, 0) Or Char.IsNumber(commStr_, 0) Then
                        SendKeys.SendWait("*" & commStr_)
                        SendKeys.SendWait(caretBeginposition_)
                        SendKeys.SendWait("{BACKSPACE}")
                        If Not paste_ Then
                            SendKeys.SendWait("{ENTER}")
                        Else
                            SendKeys.SendWait("{END}")
                        End If

                    Else

                        If Not paste_ Then
                            SendKeys.SendWait(commStr_ & "{ENTER}")
                        Else
                            'This is for when using the edit menu paste function.
                            SendKeys.SendWait(commStr_)

                        End If
                    End If
                Else

                    RunPrompt()
                    ' Waits up to one second for the new process, then brings this form back to
                    ' the front; the command text is not sent on this path.
                    process_.WaitForExit(1000)
                    Activate()

                End If

            End If
        End If

        ' Reached on every path except the AppActivate failure, which sets the same two values
        ' before leaving, so both flags always end in this state.
        globalLoginFormEnterKeyDown_ = False

        globalFalseReturnPress_ = True
    End Function
    ''' <summary>
    ''' Prepares text for SendKeys. It trims the text, wraps each of + ^ { } % ~ ( ) [ ] in braces
    ''' so it is typed literally, and swaps letter case while Caps Lock is on. The scan walks
    ''' 1-based positions with Mid and stops once position_ passes the last character.
    ''' </summary>
    Public Function ProcessTextForSendKeys(ByVal text_ As String) As String

        Dim letter_ As Char
        Dim position_ As Integer = 1
        text_ = Trim(text_)
        Do
            letter_ = Mid(text_, position_, 1)

            If letter_ = "+" Or letter_ = "^" Or letter_ = "{" Or letter_ = "}" Or letter_ = "%" Or letter_ = "~" Or letter_ = "(" Or letter_ = ")" Or letter_ = "[" Or letter_ = "]" Then
                text_ = PadCharWithBraces(text_, position_)

                ' Skips the two inserted braces so the escaped character is not examined again.
                ' With the step below, "a+b" becomes "a{+}b" at position 2 and the scan resumes at
                ' 5 on "b". Without the skip, an escaped "{" would be found again at the next
                ' position and wrapped again endlessly.
                position_ = position_ + 2

            End If
            position_ = position_ + 1

        Loop Until letter_ = ""

        ' Inverts each character's case while Caps Lock is on, because keys sent under Caps Lock
        ' arrive with inverted case. Non-letters pass through ToLower unchanged.
        If My.Computer.Keyboard.CapsLock Then
            Dim iterator_ As Int32

            For iterator_ = 0 To text_.Length - 1
                If Char.IsLower(text_.Chars(iterator_)) Then
                    ' Chars is 0-based but ReplaceCharacterAtPositionInString takes a 1-based
                    ' position, hence iterator_ + 1.
                    text_ = ReplaceCharacterAtPositionInString(Char.ToUpper(text_.Chars(iterator_)).ToString, iterator_ + 1, text_)
                Else
                    text_ = ReplaceCharacterAtPositionInString(Char.ToLower(text_.Chars(iterator_)).ToString, iterator_ + 1, text_)

                End If


            Next

            ProcessTextForSendKeys = Trim(text_)

        Else
            ProcessTextForSendKeys = Trim(text_)
        End If
    End Function
    ''' <summary>
    ''' Replaces the character at 1-based position_ with replaceWith_; for "abcd" at position 3 the
    ''' result is "ab" + replaceWith_ + "d". position_ must lie between 1 and the string length, or
    ''' Substring throws.
    ''' </summary>
    Private Function ReplaceCharacterAtPositionInString(ByVal replaceWith_ As String, ByVal position_ As Integer, ByVal string_ As String) As String

        Dim leftside_ As String
        Dim rightside_ As String
        leftside_ = string_.Substring(0, position_ - 1)

        rightside_ = string_.Substring(position_)
        ReplaceCharacterAtPositionInString = leftside_ + replaceWith_ + rightside_

    End Function
    ''' <summary>
    ''' Wraps the character at 1-based position_ in braces and keeps the rest of the string; "a+b"
    ''' at position 2 gives "a" + "{+}" + "b".
    ''' </summary>
    Public Function PadCharWithBraces(ByVal text_ As String, ByVal position_ As Integer) As String
        Dim leftside_ As String
        Dim rightside_ As String
        Dim center_ As String


        leftside_ = Strings.Left(text_, position_ - 1)
        center_ = Mid(text_, position_, 1)
        rightside_ = Strings.Right(text_, Len(text_) - position_)

        PadCharWithBraces = leftside_ + "{" + center_ + "}" + rightside_


    End Function
    ''' <summary>
    ''' Enforces exclusivity after the entry at globalLastListviewModifiedItemIndex_ is checked;
    ''' nothing happens when it is unchecked. Branch items and list view items are matched by
    ''' position, so both collections must be in the same order. Returns 0.
    ''' </summary>
    Public Function ProcessCurrentlySelectedLisviewItemExclusivity(ByVal listView_ As ListView, ByVal forceEnableDisabledItemWithValue_ As Boolean, ByVal supplementaryData_ As ListviewItemSupplementaryDataStructArray) As Integer
        If globalEnableExecutionTracing_ Then
            ExecutionTracingTextBox.Text = ExecutionTracingTextBox.Text & " ProcessCurrentlySelectedLisviewItemExclusivity" & vbNewLine
        End If
        If globalCurrentMyListviewItemsBranch_.Item(globalLastListviewModifiedItemIndex_).IsCheckedInListview Then

            ' ExclusiveToAll unchecks the first other checked item that is not
            ' ExemptFromExclusiveToAll and then stops, so one call clears at most one item.
            If globalCurrentMyListviewItemsBranch_.Item(globalLastListviewModifiedItemIndex_).ExclusiveToAll Then

                For item1_ = 0 To globalCurrentMyListviewItemsBranch_.Count - 1
                    If LastCommandsListView.Items(item1_).Index <> globalCurrentMyListviewItemsBranch_.Item(globalLastListviewModifiedItemIndex_).Index And Not globalCurrentMyListviewItemsBranch_.Item(item1_).ExemptFromExclusiveToAll Then
                        If LastCommandsListView.Items(item1_).Checked = True Then
                            LastCommandsListView.Items(item1_).Checked = False
                            Exit For
                        End If
                    End If
                Next

            Else

                ' Otherwise ExclusiveList names conflicting items, each followed by "-". An item
                ' with a Switch is looked up as Switch & "-", and one without as "-" & its list
                ' text & "-". For a list "/a-/b-", an item whose Switch is "/A" matches "/a-" and
                ' is unchecked, because the search ignores case.
                Dim itemstringcheck_ As String
                itemstringcheck_ = globalCurrentMyListviewItemsBranch_.Item(globalLastListviewModifiedItemIndex_).ExclusiveList
                If Len(itemstringcheck_) > 0 Then
                    For item2_ = 0 To listView_.Items.Count - 1
                        If Len(globalCurrentMyListviewItemsBranch_.Item(item2_).Switch) > 0 Then
                            Dim itemstringtoreplace_ = globalCurrentMyListviewItemsBranch_.Item(item2_).Switch & "-"
                            If InStr(itemstringcheck_, itemstringtoreplace_, CompareMethod.Text) > 0 Then
                                LastCommandsListView.Items(item2_).Checked = False
                            End If

                        Else

                            Dim itemstringtoreplace_ = "-" & listView_.Items(item2_).Text & "-"
                            If InStr(itemstringcheck_, itemstringtoreplace_, CompareMethod.Text) > 0 Then
                                LastCommandsListView.Items(item2_).Checked = False
                            End If
                        End If

                    Next

                End If

            End If
        End If


    End Function

    ''' <summary>
    ''' Builds the command as a CommandStructArray whose slot numbers are the items' SyntaxID
    ''' values, so order comes from SyntaxID rather than list order. Lists flagged
    ''' ExtractDataOfSelectedItemOnly contribute only their selected item's switch. List 7 marks
    ''' every item's slot and copies ForceTextValueAsSwitch, and adds switch and text only for
    ''' checked items. A selected help item ends collection early with a shortened command.
    ''' </summary>
    Public Function CollectAllListViewData(ByVal listViewArray_ As MyListviewStructs) As CommandStructArray
        Dim supplementaryitemdata_ As MyListviewItemStruct
        Dim commandstructarray_ As CommandStructArray
        ' Nothing for an Integer is 0, so Count ends at 0 when no slot is written.
        Dim lasthighestvalue_ As Integer = Nothing
        Dim switchinsertposition_ As Integer
        Dim lastswitchvalueinsertedposition_ As Integer
        Dim switchstring_ As String
        ' Slots 0 to 100 exist, so a SyntaxID above 100 throws; ColourFormatToCommandTextBox reads
        ' from slot 1 upward.
        ReDim commandstructarray_.Item_(100)

        ' Execution is re-enabled at the start of each collection; any selected item with
        ' NoExecute turns it off again.
        globalNoExecute_ = False
        ExecuteCommandButton.Enabled = True
        For supplementaryitemcounter_ = 1 To listViewArray_.Count
            ' Lists are numbered from 1, and globalCommandsListviewCurrentlySelected_ holds each
            ' list's selected index, with -1 for none.
            If globalCommandsListviewCurrentlySelected_(supplementaryitemcounter_) <> -1 And listViewArray_.Item(supplementaryitemcounter_).SupplementaryDataForItems.ExtractDataOfSelectedItemOnly Then
                supplementaryitemdata_ = listViewArray_.Item(supplementaryitemcounter_).SupplementaryDataForItems.Item(globalCommandsListviewCurrentlySelected_(supplementaryitemcounter_))
                Dim switchvalue_ As String
                switchvalue_ = supplementaryitemdata_.Switch
                switchinsertposition_ = supplementaryitemdata_.SyntaxID
                commandstructarray_.Item_(switchinsertposition_).Switch = switchvalue_
                commandstructarray_.Item_(switchinsertposition_).IsCommandRoot = supplementaryitemdata_.IsCommandRoot
                If switchinsertposition_ > lasthighestvalue_ Then
                    lasthighestvalue_ = switchinsertposition_
                End If
                If Len(supplementaryitemdata_.Switch) > 0 Then
                    ' Remembers the slot of the last non-empty switch, because the help-item
                    ' branch places the help switch relative to it.
                    lastswitchvalueinsertedposition_ = switchinsertposition_
                End If
                If supplementaryitemdata_.NoExecute Then
                    globalNoExecute_ = True

                    ExecuteCommandButton.Enabled = False

                End If

            ElseIf LastCommandsListView.Items.Count > 0 And supplementaryitemcounter_ = 7 Then
                For checkdropped_ = 0 To listViewArray_.Item(supplementaryitemcounter_).Listview_.Items.Count - 1

                    supplementaryitemdata_ = listViewArray_.Item(supplementaryitemcounter_).SupplementaryDataForItems.Item(checkdropped_)
                    Dim alwaysquote_ As Boolean
                    Dim quotifspace_ As Boolean
                    Dim textvalue_ As String
                    ' Type 6 contributes its text only while its checkbox is ticked, type 5 uses
                    ' the combined combo/text value, and every other type uses TextValue.
                    If supplementaryitemdata_.InputControlType = 6 Then
                        If supplementaryitemdata_.IsChecked Then
                            textvalue_ = supplementaryitemdata_.CheckboxAndTextboxValue
                        Else
                            textvalue_ = ""
                        End If
                    ElseIf supplementaryitemdata_.InputControlType = 5 Then

                        textvalue_ = supplementaryitemdata_.TextAndComboTextValue
                    Else
                        textvalue_ = supplementaryitemdata_.TextValue
                    End If
                    ' Per-item quoting rules apply only while globalEnableAutoQuotePadding_ is on.
                    If globalEnableAutoQuotePadding_ Then
                        alwaysquote_ = supplementaryitemdata_.AlwaysQuote
                        quotifspace_ = supplementaryitemdata_.QuoteIfSpace
                    Else
                        alwaysquote_ = False
                        quotifspace_ = False

                    End If

                    switchinsertposition_ = supplementaryitemdata_.SyntaxID
                    commandstructarray_.Item_(switchinsertposition_).isListviewItem = True


                    switchstring_ = supplementaryitemdata_.Switch

                    ' When the selected list item is a help item, the rest of the command is
                    ' dropped. The help switch goes into the slot after the last switch, Count is
                    ' cut there, and the partial array is returned at once. Slot 1 holds the
                    ' command root and chooses the variant.
                    If listViewArray_.Item(supplementaryitemcounter_).Listview_.SelectedItems.Count > 0 AndAlso (supplementaryitemdata_.IsHelpItem And supplementaryitemdata_.Index = listViewArray_.Item(supplementaryitemcounter_).Listview_.SelectedItems(0).Index) Then

                        ' For a root of exactly "net", the help switch replaces the last switch
                        ' instead of following it. "Netsh" roots are rewritten to that spelling,
                        ' and "Iis" roots put the help switch at slot 2 regardless of earlier
                        ' switches.
                        If InStr(Strings.Left(commandstructarray_.Item_(1).Switch, 4), "net", CompareMethod.Text) > 0 And Len(commandstructarray_.Item_(1).Switch) = 3 Then
                            commandstructarray_.Item_(lastswitchvalueinsertedposition_).Switch = switchstring_
                            commandstructarray_.Item_(lastswitchvalueinsertedposition_).Text = ""
                            commandstructarray_.Count = lastswitchvalueinsertedposition_
                        ElseIf Strings.Left(Trim(commandstructarray_.Item_(1).Switch), 5) = "Netsh" Then
                            commandstructarray_.Item_(1).Switch = "Netsh"
                            commandstructarray_.Item_(lastswitchvalueinsertedposition_ + 1).Switch = switchstring_
                            commandstructarray_.Item_(lastswitchvalueinsertedposition_ + 1).Text = ""
                            commandstructarray_.Count = lastswitchvalueinsertedposition_ + 1
                        ElseIf Strings.Left(Trim(commandstructarray_.Item_(1).Switch), 3) = "Iis" Then
                            lastswitchvalueinsertedposition_ = 1
                            commandstructarray_.Item_(lastswitchvalueinsertedposition_ + 1).Switch = switchstring_
                            commandstructarray_.Item_(lastswitchvalueinsertedposition_ + 1).Text = ""
                            commandstructarray_.Count = lastswitchvalueinsertedposition_ + 1

                        Else

                            commandstructarray_.Item_(lastswitchvalueinsertedposition_ + 1).Switch = switchstring_
                            commandstructarray_.Item_(lastswitchvalueinsertedposition_ + 1).Text = ""
                            commandstructarray_.Count = lastswitchvalueinsertedposition_ + 1
                        End If
                        Return commandstructarray_

                    End If

                    If listViewArray_.Item(supplementaryitemcounter_).Listview_.Items(checkdropped_).Checked Then
                        ' And binds tighter than Or, so a switch is written when it is non-empty
                        ' and either a text value exists or the item IsChecked. A type 6 item with
                        ' text gets TextboxOnlySwitch appended to its switch.
                        If Len(switchstring_) > 0 And Len(textvalue_) > 0 Or Len(switchstring_) > 0 And supplementaryitemdata_.IsChecked Then
                            If supplementaryitemdata_.InputControlType = 6 And Len(textvalue_) > 0 Then
                                commandstructarray_.Item_(switchinsertposition_).Switch = switchstring_ & supplementaryitemdata_.TextboxOnlySwitch
                            Else
                                commandstructarray_.Item_(switchinsertposition_).Switch = switchstring_
                            End If

                            If switchinsertposition_ > lasthighestvalue_ Then
                                lasthighestvalue_ = switchinsertposition_
                            End If

                        End If
                        If Len(textvalue_) > 0 Then


                            ' Quotes the value when QuoteIfSpace is set and the trimmed value
                            ' contains a space, or when AlwaysQuote is set, but not when the value
                            ' already contains a double quote.
                            If (quotifspace_ And InStr(Trim(textvalue_), " ", CompareMethod.Text) > 0 Or alwaysquote_) And InStr(Trim(textvalue_), """", CompareMethod.Text) <= 0 Then
                                ' For an NTBackup SelectionFile ending in .bks, "@" is added
                                ' inside the quotes unless already present, so sel.bks becomes
                                ' "@sel.bks" in quotes.
                                If listViewArray_.Item(supplementaryitemcounter_).SupplementaryDataForItems.ParentName = "NTBackup" And Microsoft.VisualBasic.Right(textvalue_, 4) = ".bks" And supplementaryitemdata_.NameText = "SelectionFile" And InStr(textvalue_, "@", CompareMethod.Text) = 0 Then
                                    commandstructarray_.Item_(switchinsertposition_).Text = """@" & textvalue_ & """"
                                Else
                                    commandstructarray_.Item_(switchinsertposition_).Text = """" & textvalue_ & """"
                                End If

                            ElseIf listViewArray_.Item(supplementaryitemcounter_).SupplementaryDataForItems.ParentName = "NTBackup" And Microsoft.VisualBasic.Right(textvalue_, 4) = ".bks" And supplementaryitemdata_.NameText = "SelectionFile" Then
                                If InStr(textvalue_, "@", CompareMethod.Text) > 0 Then
                                    commandstructarray_.Item_(switchinsertposition_).Text = """" & textvalue_ & """"
                                Else
                                    commandstructarray_.Item_(switchinsertposition_).Text = """" & "@" & textvalue_ & """"

                                End If

                            Else

                                commandstructarray_.Item_(switchinsertposition_).Text = textvalue_

                            End If

                            If switchinsertposition_ > lasthighestvalue_ Then
                                lasthighestvalue_ = switchinsertposition_
                            End If
                        End If


                        ' ConcatenateTextValueToPrevText is copied only for checked items, while
                        ' ForceTextValueAsSwitch below is copied for every item of the list.
                        commandstructarray_.Item_(switchinsertposition_).ConcatenateTextValueToPrevText = supplementaryitemdata_.ConcatenateTextValueToPrevText
                    End If

                    commandstructarray_.Item_(switchinsertposition_).ForceTextValueAsSwitch = supplementaryitemdata_.ForceTextValueAsSwitch
                Next
            End If

        Next


        ' Count is the highest slot that received a switch or text. Empty slots under it stay in
        ' the array, and the renderer passes over them because their strings are empty.
        commandstructarray_.Count = lasthighestvalue_

        Return commandstructarray_

    End Function
    ''' <summary>
    ''' Renders the array into commandTextBox_ with colours. Each non-empty Switch is preceded by a
    ''' space and coloured as command root or switch. Each non-empty Text is preceded by a space
    ''' unless ConcatenateTextValueToPrevText is set, and is switch-coloured when
    ''' ForceTextValueAsSwitch is set, otherwise white. The text is built in a temporary RichTextBox
    ''' and copied over as RTF in one step. Returns the plain text, which starts with a space when
    ''' the first piece does.
    ''' </summary>
    Public Function ColourFormatToCommandTextBox(ByVal header_ As String, ByVal commands_ As CommandStructArray, ByVal commandTextBox_ As RichTextBox) As String

        Dim temporaryrtbox_ As RichTextBox
        With commandTextBox_
            temporaryrtbox_ = New RichTextBox
            temporaryrtbox_.Font = CommandBox.Font
            Dim commandNumber_ As Integer = 1
            Dim pnt2_ As Integer = 0
            Dim redo_ As String
            Dim blue_ As String
            temporaryrtbox_.Text = ""
            For commandNumber_ = 1 To commands_.Count
                If Len(commands_.Item_(commandNumber_).Switch) > 0 Then
                    redo_ = " " & commands_.Item_(commandNumber_).Switch
                    temporaryrtbox_.AppendText(redo_)
                    ' InStr is 1-based while SelectionStart is 0-based, so starting the selection
                    ' at the InStr result skips the leading space; for " dir" found at 1,
                    ' SelectionStart 1 selects "dir". Searching from pnt2_ + 1 stops a repeated
                    ' token from matching an earlier copy.
                    pnt2_ = InStr(pnt2_ + 1, temporaryrtbox_.Text, redo_, CompareMethod.Text)
                    temporaryrtbox_.SelectionStart = pnt2_
                    temporaryrtbox_.SelectionLength = Len(redo_)
                    If commands_.Item_(commandNumber_).IsCommandRoot Then
                        temporaryrtbox_.SelectionColor = globalcommandrootForegroundColor_
                    Else
                        temporaryrtbox_.SelectionColor = globalcommandswitchForegroundColor_
                    End If

                    'now empty our selection:
                    temporaryrtbox_.SelectionLength = 0
                    ' pnt2_ becomes the 1-based position of the segment's last character, which
                    ' equals the 0-based end of the text. The caret therefore sits at the end, set
                    ' to white, for the next append.
                    pnt2_ = pnt2_ + Len(redo_) - 1
                    'now set our selection again:
                    temporaryrtbox_.SelectionStart = pnt2_
                    temporaryrtbox_.SelectionColor = Drawing.Color.White

                End If
                If Len(commands_.Item_(commandNumber_).Text) > 0 Then
                    ' Concatenated text is appended without a space, so it joins the previous
                    ' segment directly.
                    If commands_.Item_(commandNumber_).ConcatenateTextValueToPrevText Then
                        blue_ = commands_.Item_(commandNumber_).Text
                    Else
                        blue_ = " " & commands_.Item_(commandNumber_).Text
                    End If

                    temporaryrtbox_.AppendText(blue_)
                    pnt2_ = InStr(pnt2_ + 1, temporaryrtbox_.Text, blue_, CompareMethod.Text)
                    temporaryrtbox_.SelectionStart = pnt2_
                    temporaryrtbox_.SelectionLength = Len(blue_)


                    If commands_.Item_(commandNumber_).ForceTextValueAsSwitch Then
                        temporaryrtbox_.SelectionColor = globalcommandswitchForegroundColor_
                    Else
                        temporaryrtbox_.SelectionColor = Drawing.Color.White
                    End If


                    'now empty our selection:
                    temporaryrtbox_.SelectionLength = 0
                    pnt2_ = pnt2_ + Len(blue_) - 1
                    'now set our selection again:
                    temporaryrtbox_.SelectionStart = pnt2_

                    temporaryrtbox_.SelectionColor = Drawing.Color.White
                End If

            Next
            .Rtf = temporaryrtbox_.Rtf
            ' Mono raises no TextChanged when Rtf is set, so the Execute, Paste and Copy states are
            ' set here as well.
            CommandBox_TextChanged(commandTextBox_, EventArgs.Empty)

        End With
        ColourFormatToCommandTextBox = temporaryrtbox_.Text
        temporaryrtbox_.Dispose()

    End Function
    ''' <summary>
    ''' Moves the selection in LastCommandsListView one step on Down or Up, stopping at either end,
    ''' then scrolls it into view and calls PassFocus. Tab or an empty selection does nothing, and
    ''' any other key skips the move but still scrolls and calls PassFocus. The Down bound comes
    ''' from listView_, so it must hold as many items as LastCommandsListView. Returns 0.
    ''' </summary>
    Public Function SelectAboveOrBelowCurrentlySelectedListviewItem(ByVal listView_ As ListView, ByVal pressedKey_ As System.Windows.Forms.KeyEventArgs) As Integer
        'This function changes seledcted item in listview when key has been pressed without modifying the keyvents (textboxkeydown in this case)
        If LastCommandsListView.SelectedItems.Count > 0 AndAlso pressedKey_.KeyCode <> Keys.Tab Then

            Dim next_ As Integer = listView_.SelectedItems(0).Index + 1


            If pressedKey_.KeyCode = Keys.Down Then
                If LastCommandsListView.SelectedItems(0).Index < listView_.Items.Count - 1 Then
                    LastCommandsListView.Items(LastCommandsListView.SelectedItems(0).Index + 1).Selected = True
                End If
            ElseIf pressedKey_.KeyCode = Keys.Up Then

                If LastCommandsListView.SelectedItems(0).Index > 0 Then
                    LastCommandsListView.Items(LastCommandsListView.SelectedItems(0).Index - 1).Selected = True
                End If


            End If


            LastCommandsListView.EnsureVisible(LastCommandsListView.SelectedIndices(0))
            PassFocus()

        End If



    End Function


End Class
