Option Compare Text

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Function LoadListviewItemDataFromTreeIntoControls(ByVal listVieW_ As ListView, ByVal inputCheckboxGrouP_ As GroupBox, ByVal inputTextBoX_ As TextBox, ByVal supplementaryDatA_ As ListviewItemSupplementaryDataStructArray) As Integer
        If globalEnableExecutionTracinG_ Then
            ExecutionTracingTextBox.Text = ExecutionTracingTextBox.Text & " LoadListviewItemDataFromTreeIntoControls" & vbNewLine
        End If
        Dim listviewItemsCollectioN_ As ListView.ListViewItemCollection = listVieW_.Items
        Dim comboBoxItemsArraY_ As MyComboBoxItemsStruct
        Dim checkBoX_ As CheckBox
        Dim selecteditemisnoW_ As Boolean
        Dim point_ As Point
        Dim sharedItemIndeX_ As Integer
        Dim checkBoxControL_ As CheckBox
        point_.Y = 215
        point_.X = 4

        ' Both groups are re-enabled on every load, because a read-only item disables them below.
        MultiInputTextGroupBox.Enabled = True
        InputCheckGroupBox.Enabled = True

        Dim currentlyselecteditemindeX_ As Integer = globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem

        ' A selected index of -1 means nothing is selected, and no control changes.
        If currentlyselecteditemindeX_ <> -1 Then


            CaptureAutocomplete()
            ' The flag is held True only for the duration of the Clear.
            globalMultiinputTextNoProcessinG_ = True
            MultiInputText.Clear()
            globalMultiinputTextNoProcessinG_ = False
            If globalCurrentMyListviewItemsBrancH_.Item(currentlyselecteditemindeX_).InputControlType = 1 Then
                inputCheckboxGrouP_.Hide()
                DataGridComboBox1GroupBox.Hide()
                LastCommandsListView.Height = globalLastCommandsListviewDefaultHeighT_

                MultiInputTextGroupBox.Location = point_
                MultiInputTextGroupBox.Show()


                ' This flag is False only while the stored value is written into the box, and it
                ' is set True again right after. Keep this order around the assignment.
                globalMultiInputTextModifieD_ = False
                If Len(inputTextBoX_.Text) > 0 Then
                    globalMultiInputTextProcesseD_ = True
                End If
                sharedItemIndeX_ = globalCurrentMyListviewItemsBrancH_.Item(currentlyselecteditemindeX_).SharedItemIndex

                ProcessSharedItems(currentlyselecteditemindeX_, False)

                inputTextBoX_.Text = globalCurrentMyListviewItemsBrancH_.Item(currentlyselecteditemindeX_).TextValue
                globalMultiInputTextModifieD_ = True
                If globalCurrentMyListviewItemsBrancH_.Item(currentlyselecteditemindeX_).IsReadOnly Then

                    MultiInputTextGroupBox.Enabled = False

                End If

            End If
            If globalCurrentMyListviewItemsBrancH_.Item(currentlyselecteditemindeX_).InputControlType = 2 Then
                inputCheckboxGrouP_.Show()
                DataGridComboBox1GroupBox.Hide()
                MultiInputTextGroupBox.Hide()
                LastCommandsListView.Height = globalLastCommandsListviewDefaultHeighT_

                ' The first child control of the checkbox group must be the checkbox.
                checkBoxControL_ = inputCheckboxGrouP_.Controls.Item(0)


                ' For a read-only item, the checkbox keeps whatever state it already shows.
                If globalCurrentMyListviewItemsBrancH_.Item(globalCurrentMyListviewItemsBrancH_.CurrentlySelectedItem).IsReadOnly = False Then
                    If globalCurrentMyListviewItemsBrancH_.Item(currentlyselecteditemindeX_).IsChecked Then
                        If Not checkBoxControL_.Checked Then
                            checkBoxControL_.Checked = True
                        End If
                    Else
                        If checkBoxControL_.Checked Then
                            checkBoxControL_.Checked = False
                        End If

                    End If
                End If
                If globalCurrentMyListviewItemsBrancH_.Item(currentlyselecteditemindeX_).IsReadOnly Then

                    InputCheckGroupBox.Enabled = False

                End If

            End If
            If globalCurrentMyListviewItemsBrancH_.Item(currentlyselecteditemindeX_).InputControlType = 4 Then
                selecteditemisnoW_ = True
                inputCheckboxGrouP_.Hide()
                DataGridComboBox1GroupBox.Show()
                MultiInputTextGroupBox.Hide()
                DataGridComboBox1.BeginUpdate()
                DataGridComboBox1.Items.Clear()
                DataGridComboBox1.Items.Add("Unspecified")
                LastCommandsListView.Height = globalLastCommandsListviewDefaultHeighT_
                For refivaL_ = 0 To globalCurrentMyListviewItemsBrancH_.Item(currentlyselecteditemindeX_).ComboBoxItems.Count - 1
                    DataGridComboBox1.Items.Add(globalCurrentMyListviewItemsBrancH_.Item(currentlyselecteditemindeX_).ComboBoxItems.Item(refivaL_).NameText)
                    globalCurrentMyListviewItemsBrancH_.Item(currentlyselecteditemindeX_).ComboBoxItems.Item(refivaL_).IsSelected = False
                    ' Option Compare Text makes this "=" case-insensitive, as it is for every
                    ' String "=" in this file, including the "NTBackup", ".bks", "Netsh" and "Iis"
                    ' tests.
                    If globalCurrentMyListviewItemsBrancH_.Item(currentlyselecteditemindeX_).ComboBoxItems.Item(refivaL_).Switch = globalCurrentMyListviewItemsBrancH_.Item(currentlyselecteditemindeX_).TextValue Then
                        globalCurrentMyListviewItemsBrancH_.Item(currentlyselecteditemindeX_).ComboBoxItems.Item(refivaL_).IsSelected = True
                        globalDataGridComboBox_1_ChangeD_ = False
                        selecteditemisnoW_ = False
                        ' Combo index 0 is "Unspecified", so option n sits at index n + 1. Option
                        ' 2 is index 3. The change flag is lowered before each programmatic
                        ' selection.
                        DataGridComboBox1.SelectedIndex = refivaL_ + 1
                    End If
                Next

                ' When no option's Switch matches the stored value, "Unspecified" is selected.
                If selecteditemisnoW_ Then
                    globalDataGridComboBox_1_ChangeD_ = False
                    DataGridComboBox1.SelectedIndex = 0

                End If

                DataGridComboBox1.EndUpdate()
            End If
            If globalCurrentMyListviewItemsBrancH_.Item(currentlyselecteditemindeX_).InputControlType = 5 Then


                selecteditemisnoW_ = True
                inputCheckboxGrouP_.Hide()
                DataGridComboBox1GroupBox.Show()
                Dim pointofmultiinputGroupboX_ As Point
                pointofmultiinputGroupboX_.Y = 190
                pointofmultiinputGroupboX_.X = 4
                MultiInputTextGroupBox.Location = pointofmultiinputGroupboX_
                ' Types 5 and 6 show two input groups, so the text group moves up to 190 and the
                ' list shrinks to 185. Type 1 uses 215 and the default height.
                LastCommandsListView.Height = 185
                MultiInputTextGroupBox.Show()
                If globalCurrentMyListviewItemsBrancH_.Item(currentlyselecteditemindeX_).IsReadOnly Then

                    MultiInputTextGroupBox.Enabled = False

                End If

                DataGridComboBox1.BeginUpdate()
                DataGridComboBox1.Items.Clear()
                DataGridComboBox1.Items.Add("Unspecified")

                For refivaL_ = 0 To globalCurrentMyListviewItemsBrancH_.Item(currentlyselecteditemindeX_).ComboBoxItems.Count - 1

                    DataGridComboBox1.Items.Add(globalCurrentMyListviewItemsBrancH_.Item(currentlyselecteditemindeX_).ComboBoxItems.Item(refivaL_).NameText)
                    globalCurrentMyListviewItemsBrancH_.Item(currentlyselecteditemindeX_).ComboBoxItems.Item(refivaL_).IsSelected = False
                    If globalCurrentMyListviewItemsBrancH_.Item(currentlyselecteditemindeX_).ComboBoxItems.Item(refivaL_).Switch = globalCurrentMyListviewItemsBrancH_.Item(currentlyselecteditemindeX_).TextAndComboTextValue Then
                        globalCurrentMyListviewItemsBrancH_.Item(currentlyselecteditemindeX_).ComboBoxItems.Item(refivaL_).IsSelected = True
                        globalDataGridComboBox_1_ChangeD_ = False
                        selecteditemisnoW_ = False
                        DataGridComboBox1.SelectedIndex = refivaL_ + 1
                        ' Once a combo option matches, the text box is disabled for this item.
                        MultiInputTextGroupBox.Enabled = False
                    End If
                Next


                DataGridComboBox1.EndUpdate()
                globalMultiInputTextModifieD_ = False
                If Len(inputTextBoX_.Text) > 0 Then

                    globalMultiInputTextProcesseD_ = True
                End If
                inputTextBoX_.Text = globalCurrentMyListviewItemsBrancH_.Item(currentlyselecteditemindeX_).TextValue
                globalMultiInputTextModifieD_ = True
                ' When no option matches, the combined value falls back to the text box contents.
                If selecteditemisnoW_ Then
                    globalDataGridComboBox_1_ChangeD_ = False

                    DataGridComboBox1.SelectedIndex = 0
                    globalCurrentMyListviewItemsBrancH_.Item(currentlyselecteditemindeX_).TextAndComboTextValue = inputTextBoX_.Text


                End If

            End If
            ' Type 6 does not consult IsReadOnly.
            If globalCurrentMyListviewItemsBrancH_.Item(currentlyselecteditemindeX_).InputControlType = 6 Then

                inputCheckboxGrouP_.Show()
                DataGridComboBox1GroupBox.Hide()
                Dim pointofmultiinputGroupboX_ As Point

                pointofmultiinputGroupboX_.Y = 190
                pointofmultiinputGroupboX_.X = 4
                MultiInputTextGroupBox.Location = pointofmultiinputGroupboX_
                LastCommandsListView.Height = 185
                MultiInputTextGroupBox.Show()


                checkBoxControL_ = inputCheckboxGrouP_.Controls.Item(0)

                If globalCurrentMyListviewItemsBrancH_.Item(currentlyselecteditemindeX_).IsChecked Then
                    If Not checkBoxControL_.Checked Then
                        checkBoxControL_.Checked = True
                    End If
                Else
                    If checkBoxControL_.Checked Then
                        checkBoxControL_.Checked = False
                    End If

                End If
                globalMultiInputTextModifieD_ = False
                If Len(inputTextBoX_.Text) > 0 Then

                    globalMultiInputTextProcesseD_ = True
                End If
                inputTextBoX_.Text = globalCurrentMyListviewItemsBrancH_.Item(currentlyselecteditemindeX_).CheckboxAndTextboxValue

                globalMultiInputTextModifieD_ = True

            End If

            ProcessBrowseButton(currentlyselecteditemindeX_)


        End If


    End Function
    Public Function ProcessBrowseButton(ByVal selectedListViewItemIndeX_ As Integer) As Integer
        If globalCurrentMyListviewItemsBrancH_.Item(selectedListViewItemIndeX_).BrowseDialogType > 0 Then
            ' The width is reduced only while the text box still overlaps the button, so repeated
            ' loads do not shrink it again and again. The 3 pixels leave a gap.
            If MultiInputText.Right > BrowseButton.Left Then
                MultiInputText.Width = MultiInputText.Width - (BrowseButton.Width + 3)
                BrowseButton.Visible = True
            End If
        Else
            ' Without a browse dialog, the box is restored to the group width minus the right
            ' margin.
            MultiInputText.Width = MultiInputTextGroupBox.Width - globalControlsRightmargiN_
            BrowseButton.Visible = False
        End If
    End Function
    Public Function ExecuteCMD(ByVal commStR_ As String, Optional ByVal pastE_ As Boolean = False) As Integer

        commStR_ = Trim(commStR_)
        If globalEnableExecutionTracinG_ Then
            ExecutionTracingTextBox.Text = ExecutionTracingTextBox.Text & " ExecuteCMD" & vbNewLine
        End If
        If commStR_.Length > 0 Then
            If Not globalFalseReturnPresS_ And Not globalNoExecutE_ And Not globalLoginFormEnterKeyDown_ Then
                If Not globalCallFromexEcuteHelP_ Then
                    CaptureHistory()
                End If
                CaptureAutocomplete()
                Dim settinG_ As My.MySettings
                settinG_ = My.Settings
                settinG_.TotalExecutions = settinG_.TotalExecutions + 1

                TotalExecutionsStatus.Text = My.Settings.TotalExecutions.ToString
                If Not procesS_.HasExited Then

                    ' The caret move is sized from the command before escaping, because each
                    ' braced sequence such as "{+}" types a single character. For "dir" the keys
                    ' are "*dir", then {LEFT 3} puts the caret just after the "*", and the
                    ' backspace removes it.
                    Dim caretBeginpositioN_ As String = "{LEFT " & Len(commStR_) & "}"
                    commStR_ = ProcessTextForSendKeys(commStR_)
                    Try

                        AppActivate(procesS_.Id)
                    Catch errorE_ As Exception
                        MsgBox("CX could not create the command prompt window due to system error. Please try restarting CX and if that does not work, try restarting your system.", MsgBoxStyle.Critical)
                        globalLoginFormEnterKeyDown_ = False
                        globalFalseReturnPresS_ = True
                        Exit Function
                    End Try

                    ' This test runs on the escaped text, so under Caps Lock it sees the
                    ' case-swapped first character. The command is never empty here because its
                    ' trimmed length was checked above.
                    If Char.IsLower(commStR_, 0) Or Char.IsNumber(commStR_, 0) Then
                        SendKeys.SendWait("*" & commStR_)
                        SendKeys.SendWait(caretBeginpositioN_)
                        SendKeys.SendWait("{BACKSPACE}")
                        If Not pastE_ Then
                            SendKeys.SendWait("{ENTER}")
                        Else
                            SendKeys.SendWait("{END}")
                        End If

                    Else

                        If Not pastE_ Then
                            SendKeys.SendWait(commStR_ & "{ENTER}")
                        Else
                            'This is for when using the edit menu paste function.
                            SendKeys.SendWait(commStR_)

                        End If
                    End If
                Else

                    ' When the prompt has exited, a new one is started and this command is not
                    ' typed. The wait gives the new prompt up to 1000 ms before focus returns to
                    ' this form.
                    RunPrompt()
                    procesS_.WaitForExit(1000)
                    Activate()

                End If

            End If
        End If

        globalLoginFormEnterKeyDown_ = False

        ' This flag is set on every call, even when nothing was sent. Until it is cleared again,
        ' the check above blocks any further typing.
        globalFalseReturnPresS_ = True
    End Function
    Public Function ProcessTextForSendKeys(ByVal texT_ As String) As String

        Dim letteR_ As Char
        Dim positioN_ As Integer = 1
        texT_ = Trim(texT_)
        Do
            letteR_ = Mid(texT_, positioN_, 1)

            ' Characters that SendKeys treats as commands are wrapped in braces so they type
            ' literally. After padding, the position skips two more, past the inserted braces. For
            ' example, "a+b" at position 2 becomes "a{+}b" and scanning resumes at "b".
            If letteR_ = "+" Or letteR_ = "^" Or letteR_ = "{" Or letteR_ = "}" Or letteR_ = "%" Or letteR_ = "~" Or letteR_ = "(" Or letteR_ = ")" Or letteR_ = "[" Or letteR_ = "]" Then
                texT_ = PadCharWithBraces(texT_, positioN_)

                positioN_ = positioN_ + 2

            End If
            positioN_ = positioN_ + 1

        Loop Until letteR_ = ""

        ' With Caps Lock on, every character's case is swapped before sending, so the keys typed
        ' come out in the case of the source text. Symbols and digits are unchanged by ToUpper and
        ' ToLower.
        If My.Computer.Keyboard.CapsLock Then
            Dim iteratoR_ As Int32

            For iteratoR_ = 0 To texT_.Length - 1
                If Char.IsLower(texT_.Chars(iteratoR_)) Then
                    texT_ = ReplaceCharacterAtPositionInString(Char.ToUpper(texT_.Chars(iteratoR_)).ToString, iteratoR_ + 1, texT_)
                Else
                    texT_ = ReplaceCharacterAtPositionInString(Char.ToLower(texT_.Chars(iteratoR_)).ToString, iteratoR_ + 1, texT_)

                End If


            Next

            ProcessTextForSendKeys = Trim(texT_)

        Else
            ProcessTextForSendKeys = Trim(texT_)
        End If
    End Function
    Private Function ReplaceCharacterAtPositionInString(ByVal replaceWitH_ As String, ByVal positioN_ As Integer, ByVal strinG_ As String) As String

        Dim leftsidE_ As String
        Dim rightsidE_ As String
        ' The position is 1-based. Replacing position 3 of "abcd" with "X" gives "abXd". The
        ' string must be non-empty and the position within it.
        leftsidE_ = strinG_.Substring(0, positioN_ - 1)

        rightsidE_ = strinG_.Substring(positioN_)
        ReplaceCharacterAtPositionInString = leftsidE_ + replaceWitH_ + rightsidE_

    End Function
    Public Function PadCharWithBraces(ByVal texT_ As String, ByVal positioN_ As Integer) As String
        Dim leftsidE_ As String
        Dim rightsidE_ As String
        Dim centeR_ As String


        ' The position is 1-based. ("a+b", 2) gives "a{+}b".
        leftsidE_ = Strings.Left(texT_, positioN_ - 1)
        centeR_ = Mid(texT_, positioN_, 1)
        rightsidE_ = Strings.Right(texT_, Len(texT_) - positioN_)

        PadCharWithBraces = leftsidE_ + "{" + centeR_ + "}" + rightsidE_


    End Function
    Public Function ProcessCurrentlySelectedLisviewItemExclusivity(ByVal listVieW_ As ListView, ByVal forceEnableDisabledItemWithValuE_ As Boolean, ByVal supplementaryDatA_ As ListviewItemSupplementaryDataStructArray) As Integer
        If globalEnableExecutionTracinG_ Then
            ExecutionTracingTextBox.Text = ExecutionTracingTextBox.Text & " ProcessCurrentlySelectedLisviewItemExclusivity" & vbNewLine
        End If
        If globalCurrentMyListviewItemsBrancH_.Item(globalLastListviewModifiedItemIndeX_).IsCheckedInListview Then

            ' ExclusiveToAll clears only the first other checked, non-exempt item, then stops.
            If globalCurrentMyListviewItemsBrancH_.Item(globalLastListviewModifiedItemIndeX_).ExclusiveToAll Then

                For item1_ = 0 To globalCurrentMyListviewItemsBrancH_.Count - 1
                    If LastCommandsListView.Items(item1_).Index <> globalCurrentMyListviewItemsBrancH_.Item(globalLastListviewModifiedItemIndeX_).Index And Not globalCurrentMyListviewItemsBrancH_.Item(item1_).ExemptFromExclusiveToAll Then
                        If LastCommandsListView.Items(item1_).Checked = True Then
                            LastCommandsListView.Items(item1_).Checked = False
                            Exit For
                        End If
                    End If
                Next

            Else

                Dim itemstringchecK_ As String
                itemstringchecK_ = globalCurrentMyListviewItemsBrancH_.Item(globalLastListviewModifiedItemIndeX_).ExclusiveList
                If Len(itemstringchecK_) > 0 Then
                    For item2_ = 0 To listVieW_.Items.Count - 1
                        If Len(globalCurrentMyListviewItemsBrancH_.Item(item2_).Switch) > 0 Then
                            ' An item is cleared when the exclusive list contains its Switch
                            ' followed by "-", or "-Text-" when it has no switch. The match is a
                            ' case-insensitive substring search. A list containing "/q-" clears
                            ' the item whose Switch is "/q".
                            Dim itemstringtoreplacE_ = globalCurrentMyListviewItemsBrancH_.Item(item2_).Switch & "-"
                            If InStr(itemstringchecK_, itemstringtoreplacE_, CompareMethod.Text) > 0 Then
                                LastCommandsListView.Items(item2_).Checked = False
                            End If

                        Else

                            Dim itemstringtoreplacE_ = "-" & listVieW_.Items(item2_).Text & "-"
                            If InStr(itemstringchecK_, itemstringtoreplacE_, CompareMethod.Text) > 0 Then
                                LastCommandsListView.Items(item2_).Checked = False
                            End If
                        End If

                    Next

                End If

            End If
        End If


    End Function

    Public Function CollectAllListViewData(ByVal listViewArraY_ As MyListviewStructs) As CommandStructArray
        Dim supplementaryitemdatA_ As MyListviewItemStruct
        Dim commandstructarraY_ As CommandStructArray
        Dim lasthighestvaluE_ As Integer = Nothing
        Dim switchinsertpositioN_ As Integer
        Dim lastswitchvalueinsertedpositioN_ As Integer
        Dim switchstrinG_ As String
        ' Slots 0 to 100 are addressed directly by SyntaxID. The final Count is the highest
        ' SyntaxID filled, and 0 when nothing was filled.
        ReDim commandstructarraY_.Item_(100)

        ' Execution is re-enabled at the start and disabled again if any selected item is marked
        ' NoExecute.
        globalNoExecutE_ = False
        ExecuteCommandButton.Enabled = True
        ' List views are numbered from 1. A value of -1 in the selection array means that list has
        ' no selection.
        For supplementaryitemcounteR_ = 1 To listViewArraY_.Count
            If globalCommandsListviewCurrentlySelecteD_(supplementaryitemcounteR_) <> -1 And listViewArraY_.Item(supplementaryitemcounteR_).SupplementaryDataForItems.ExtractDataOfSelectedItemOnly Then
                supplementaryitemdatA_ = listViewArraY_.Item(supplementaryitemcounteR_).SupplementaryDataForItems.Item(globalCommandsListviewCurrentlySelecteD_(supplementaryitemcounteR_))
                Dim switchvaluE_ As String
                switchvaluE_ = supplementaryitemdatA_.Switch
                switchinsertpositioN_ = supplementaryitemdatA_.SyntaxID
                commandstructarraY_.Item_(switchinsertpositioN_).Switch = switchvaluE_
                commandstructarraY_.Item_(switchinsertpositioN_).IsCommandRoot = supplementaryitemdatA_.IsCommandRoot
                If switchinsertpositioN_ > lasthighestvaluE_ Then
                    lasthighestvaluE_ = switchinsertpositioN_
                End If
                If Len(supplementaryitemdatA_.Switch) > 0 Then
                    ' Only switches from selected-item lists set this position. The help placement
                    ' below is anchored to it.
                    lastswitchvalueinsertedpositioN_ = switchinsertpositioN_
                End If
                If supplementaryitemdatA_.NoExecute Then
                    globalNoExecutE_ = True

                    ExecuteCommandButton.Enabled = False

                End If

            ElseIf LastCommandsListView.Items.Count > 0 And supplementaryitemcounteR_ = 7 Then
                For checkdroppeD_ = 0 To listViewArraY_.Item(supplementaryitemcounteR_).Listview_.Items.Count - 1

                    supplementaryitemdatA_ = listViewArraY_.Item(supplementaryitemcounteR_).SupplementaryDataForItems.Item(checkdroppeD_)
                    Dim alwaysquotE_ As Boolean
                    Dim quotifspacE_ As Boolean
                    Dim textvaluE_ As String
                    If supplementaryitemdatA_.InputControlType = 6 Then
                        If supplementaryitemdatA_.IsChecked Then
                            textvaluE_ = supplementaryitemdatA_.CheckboxAndTextboxValue
                        Else
                            textvaluE_ = ""
                        End If
                    ElseIf supplementaryitemdatA_.InputControlType = 5 Then

                        textvaluE_ = supplementaryitemdatA_.TextAndComboTextValue
                    Else
                        textvaluE_ = supplementaryitemdatA_.TextValue
                    End If
                    If globalEnableAutoQuotePaddinG_ Then
                        alwaysquotE_ = supplementaryitemdatA_.AlwaysQuote
                        quotifspacE_ = supplementaryitemdatA_.QuoteIfSpace
                    Else
                        alwaysquotE_ = False
                        quotifspacE_ = False

                    End If

                    switchinsertpositioN_ = supplementaryitemdatA_.SyntaxID
                    commandstructarraY_.Item_(switchinsertpositioN_).isListviewItem = True


                    switchstrinG_ = supplementaryitemdatA_.Switch

                    ' A selected help item cuts the command short and returns at once, so later
                    ' items and later lists are skipped.
                    If listViewArraY_.Item(supplementaryitemcounteR_).Listview_.SelectedItems.Count > 0 AndAlso (supplementaryitemdatA_.IsHelpItem And supplementaryitemdatA_.Index = listViewArraY_.Item(supplementaryitemcounteR_).Listview_.SelectedItems(0).Index) Then

                        ' For a root of exactly "net", case-insensitive, the help switch replaces
                        ' the last switch. For example, root 1 and last switch 3 give a Count of
                        ' 3.
                        If InStr(Strings.Left(commandstructarraY_.Item_(1).Switch, 4), "net", CompareMethod.Text) > 0 And Len(commandstructarraY_.Item_(1).Switch) = 3 Then
                            commandstructarraY_.Item_(lastswitchvalueinsertedpositioN_).Switch = switchstrinG_
                            commandstructarraY_.Item_(lastswitchvalueinsertedpositioN_).Text = ""
                            commandstructarraY_.Count = lastswitchvalueinsertedpositioN_
                        ElseIf Strings.Left(Trim(commandstructarraY_.Item_(1).Switch), 5) = "Netsh" Then
                            ' The root is rewritten as "Netsh", and help goes one slot after the
                            ' last switch.
                            commandstructarraY_.Item_(1).Switch = "Netsh"
                            commandstructarraY_.Item_(lastswitchvalueinsertedpositioN_ + 1).Switch = switchstrinG_
                            commandstructarraY_.Item_(lastswitchvalueinsertedpositioN_ + 1).Text = ""
                            commandstructarraY_.Count = lastswitchvalueinsertedpositioN_ + 1
                        ElseIf Strings.Left(Trim(commandstructarraY_.Item_(1).Switch), 3) = "Iis" Then
                            ' For roots starting with "Iis", help always goes in slot 2, right
                            ' after the root.
                            lastswitchvalueinsertedpositioN_ = 1
                            commandstructarraY_.Item_(lastswitchvalueinsertedpositioN_ + 1).Switch = switchstrinG_
                            commandstructarraY_.Item_(lastswitchvalueinsertedpositioN_ + 1).Text = ""
                            commandstructarraY_.Count = lastswitchvalueinsertedpositioN_ + 1

                        Else

                            commandstructarraY_.Item_(lastswitchvalueinsertedpositioN_ + 1).Switch = switchstrinG_
                            commandstructarraY_.Item_(lastswitchvalueinsertedpositioN_ + 1).Text = ""
                            commandstructarraY_.Count = lastswitchvalueinsertedpositioN_ + 1
                        End If
                        Return commandstructarraY_

                    End If

                    If listViewArraY_.Item(supplementaryitemcounteR_).Listview_.Items(checkdroppeD_).Checked Then
                        ' A switch is emitted only when its item has text or is checked. "And"
                        ' binds tighter than "Or" here.
                        If Len(switchstrinG_) > 0 And Len(textvaluE_) > 0 Or Len(switchstrinG_) > 0 And supplementaryitemdatA_.IsChecked Then
                            ' For a type 6 item with text, TextboxOnlySwitch is appended to the
                            ' switch.
                            If supplementaryitemdatA_.InputControlType = 6 And Len(textvaluE_) > 0 Then
                                commandstructarraY_.Item_(switchinsertpositioN_).Switch = switchstrinG_ & supplementaryitemdatA_.TextboxOnlySwitch
                            Else
                                commandstructarraY_.Item_(switchinsertpositioN_).Switch = switchstrinG_
                            End If

                            If switchinsertpositioN_ > lasthighestvaluE_ Then
                                lasthighestvaluE_ = switchinsertpositioN_
                            End If

                        End If
                        If Len(textvaluE_) > 0 Then


                            ' Text is quoted when it contains a space and QuoteIfSpace is set, or
                            ' when AlwaysQuote is set, but never when it already contains a quote.
                            ' With auto quote padding off, both flags are False.
                            If (quotifspacE_ And InStr(Trim(textvaluE_), " ", CompareMethod.Text) > 0 Or alwaysquotE_) And InStr(Trim(textvaluE_), """", CompareMethod.Text) <= 0 Then
                                ' An NTBackup selection file ending in ".bks" gets an "@" inside
                                ' the quotes unless it already has one. For example, C:\My Sel.bks
                                ' becomes "@C:\My Sel.bks".
                                If listViewArraY_.Item(supplementaryitemcounteR_).SupplementaryDataForItems.ParentName = "NTBackup" And Microsoft.VisualBasic.Right(textvaluE_, 4) = ".bks" And supplementaryitemdatA_.NameText = "SelectionFile" And InStr(textvaluE_, "@", CompareMethod.Text) = 0 Then
                                    commandstructarraY_.Item_(switchinsertpositioN_).Text = """@" & textvaluE_ & """"
                                Else
                                    commandstructarraY_.Item_(switchinsertpositioN_).Text = """" & textvaluE_ & """"
                                End If

                            ElseIf listViewArraY_.Item(supplementaryitemcounteR_).SupplementaryDataForItems.ParentName = "NTBackup" And Microsoft.VisualBasic.Right(textvaluE_, 4) = ".bks" And supplementaryitemdatA_.NameText = "SelectionFile" Then
                                If InStr(textvaluE_, "@", CompareMethod.Text) > 0 Then
                                    commandstructarraY_.Item_(switchinsertpositioN_).Text = """" & textvaluE_ & """"
                                Else
                                    commandstructarraY_.Item_(switchinsertpositioN_).Text = """" & "@" & textvaluE_ & """"

                                End If

                            Else

                                commandstructarraY_.Item_(switchinsertpositioN_).Text = textvaluE_

                            End If

                            If switchinsertpositioN_ > lasthighestvaluE_ Then
                                lasthighestvaluE_ = switchinsertpositioN_
                            End If
                        End If


                        commandstructarraY_.Item_(switchinsertpositioN_).ConcatenateTextValueToPrevText = supplementaryitemdatA_.ConcatenateTextValueToPrevText
                    End If

                    ' This is set for unchecked items too, along with isListviewItem.
                    commandstructarraY_.Item_(switchinsertpositioN_).ForceTextValueAsSwitch = supplementaryitemdatA_.ForceTextValueAsSwitch
                Next
            End If

        Next


        ' A slot holding only text still counts toward the highest position.
        commandstructarraY_.Count = lasthighestvaluE_

        Return commandstructarraY_

    End Function
    Public Function ColourFormatToCommandTextBox(ByVal headeR_ As String, ByVal commandS_ As CommandStructArray, ByVal commandTextBoX_ As RichTextBox) As String

        Dim temporaryrtbox_ As RichTextBox
        With commandTextBoX_
            temporaryrtbox_ = New RichTextBox
            temporaryrtbox_.Font = CommandBox.Font
            Dim commandNumber_ As Integer = 1
            Dim pnt2_ As Integer = 0
            Dim redO_ As String
            Dim bluE_ As String
            temporaryrtbox_.Text = ""
            For commandNumber_ = 1 To commandS_.Count
                If Len(commandS_.Item_(commandNumber_).Switch) > 0 Then
                    redO_ = " " & commandS_.Item_(commandNumber_).Switch
                    temporaryrtbox_.AppendText(redO_)
                    ' InStr returns a 1-based position, which lands on the part's leading space.
                    ' Used as the 0-based SelectionStart, it points one character later, so only
                    ' the text after the space is coloured. For " dir", InStr gives 1 and
                    ' colouring starts at "d".
                    pnt2_ = InStr(pnt2_ + 1, temporaryrtbox_.Text, redO_, CompareMethod.Text)
                    temporaryrtbox_.SelectionStart = pnt2_
                    temporaryrtbox_.SelectionLength = Len(redO_)
                    If commandS_.Item_(commandNumber_).IsCommandRoot Then
                        temporaryrtbox_.SelectionColor = globalcommandrootForegroundColoR_
                    Else
                        temporaryrtbox_.SelectionColor = globalcommandswitchForegroundColoR_
                    End If

                    'now empty our selection:
                    temporaryrtbox_.SelectionLength = 0
                    ' The search start moves to the end of this part, so a later part with the
                    ' same text is found at its own position, not matched again here. The search
                    ' is case-insensitive.
                    pnt2_ = pnt2_ + Len(redO_) - 1
                    'now set our selection again:
                    temporaryrtbox_.SelectionStart = pnt2_
                    ' The caret sits at the end with an empty selection, so text appended next
                    ' starts out white.
                    temporaryrtbox_.SelectionColor = Drawing.Color.White

                End If
                If Len(commandS_.Item_(commandNumber_).Text) > 0 Then
                    If commandS_.Item_(commandNumber_).ConcatenateTextValueToPrevText Then
                        bluE_ = commandS_.Item_(commandNumber_).Text
                    Else
                        bluE_ = " " & commandS_.Item_(commandNumber_).Text
                    End If

                    temporaryrtbox_.AppendText(bluE_)
                    pnt2_ = InStr(pnt2_ + 1, temporaryrtbox_.Text, bluE_, CompareMethod.Text)
                    temporaryrtbox_.SelectionStart = pnt2_
                    temporaryrtbox_.SelectionLength = Len(bluE_)


                    If commandS_.Item_(commandNumber_).ForceTextValueAsSwitch Then
                        temporaryrtbox_.SelectionColor = globalcommandswitchForegroundColoR_
                    Else
                        temporaryrtbox_.SelectionColor = Drawing.Color.White
                    End If


                    'now empty our selection:
                    temporaryrtbox_.SelectionLength = 0
                    pnt2_ = pnt2_ + Len(bluE_) - 1
                    'now set our selection again:
                    temporaryrtbox_.SelectionStart = pnt2_

                    temporaryrtbox_.SelectionColor = Drawing.Color.White
                End If

            Next
            ' The command is built in a separate box and its RTF is copied over once. The returned
            ' plain text starts with a space unless the first part is concatenated text.
            .Rtf = temporaryrtbox_.Rtf
            ' Mono raises no TextChanged when Rtf is set, so the Execute, Paste and Copy states are
            ' set here as well.
            CommandBox_TextChanged(commandTextBoX_, EventArgs.Empty)

        End With
        ColourFormatToCommandTextBox = temporaryrtbox_.Text
        temporaryrtbox_.Dispose()

    End Function
    ''' <summary>
    ''' Only Up and Down move the selection, by one item, and they stop at the first and last items.
    ''' Tab is ignored. The key event itself is left unhandled.
    ''' </summary>
    Public Function SelectAboveOrBelowCurrentlySelectedListviewItem(ByVal listVieW_ As ListView, ByVal pressedKeY_ As System.Windows.Forms.KeyEventArgs) As Integer
        'This function changes seledcted item in listview when key has been pressed without modifying the keyvents (textboxkeydown in this case)
        If LastCommandsListView.SelectedItems.Count > 0 AndAlso pressedKeY_.KeyCode <> Keys.Tab Then

            Dim next_ As Integer = listVieW_.SelectedItems(0).Index + 1


            If pressedKeY_.KeyCode = Keys.Down Then
                If LastCommandsListView.SelectedItems(0).Index < listVieW_.Items.Count - 1 Then
                    LastCommandsListView.Items(LastCommandsListView.SelectedItems(0).Index + 1).Selected = True
                End If
            ElseIf pressedKeY_.KeyCode = Keys.Up Then

                If LastCommandsListView.SelectedItems(0).Index > 0 Then
                    LastCommandsListView.Items(LastCommandsListView.SelectedItems(0).Index - 1).Selected = True
                End If


            End If


            ' Uses the first selected index after the move.
            LastCommandsListView.EnsureVisible(LastCommandsListView.SelectedIndices(0))
            PassFocus()

        End If



    End Function


End Class
