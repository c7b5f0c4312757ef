''' <summary>
''' Describes the parameters of the static-mode add filter command as an eleven-entry end-of-branch
''' list. Each value gets a text box or combo box, and a help entry comes last. The list is built in
''' the function's implicit return variable and handed back to the caller, not stored into the tree
''' here. Each entry pairs a display name with a switch ending in "=" and flags for quoting,
''' required input and joining the value onto the preceding text. FilterList, SourceAddress and
''' DestinationAddress are the required entries.
''' </summary>
Module IPSecurity_Static_Add_Filter
    Public Function InitializeNetshIPSecurityStaticAddFilterData() As Form1.MyListviewItemsStruct
        '-----////////////////////////////
        With InitializeNetshIPSecurityStaticAddFilterData
            .Count = 11
            ' Bound 10 gives eleven slots, 0 to 10, matching Count 11 set just above; Count and
            ' the array are separate fields, so setting Count first sizes nothing.
            .Item = New Form1.MyListviewItemStruct(10) {}
            ' False here, whereas the dynamic-mode and show lists set it True.
            .ExtractDataOfSelectedItemOnly = False
            ' Marked as end of branch; none of these entries is given a child list.
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh IPSecurity Static Add Filter"

            '////////////////////////////////////////////////////////////////////////////////////////////////
            'item indexes is hard-coded in the code below...do not move listview item order
            '------------------------------------------
            With .Item(0)
                .Index = 0
                .NameText = "FilterList"
                .Switch = "filterlist="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' In slot order the SyntaxIDs run 7, 8, 13, 9, 14, 10, 11, 12, 15, 16, 18, so they
                ' cannot be derived from Index.
                .SyntaxID = 7
            End With
            '------------------------------------------
            With .Item(1)
                .Index = 1
                .NameText = "SourceAddress"
                .Switch = "srcaddr="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            '*********************************************************************
            With .Item(2)
                .Index = 2
                .NameText = "SourceMask"
                .Switch = "srcmask="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' Unlike SourceAddress, the mask is not marked required; the same holds for
                ' DestinationMask.
                .SyntaxID = 13
            End With
            '------------------------------------------     
            With .Item(3)
                .Index = 3
                .NameText = "DestinationAddress"
                .Switch = "dstaddr="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With

            '*********************************************************************
            With .Item(4)
                .Index = 4
                .NameText = "DestinationMask"
                .Switch = "dstmask="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 14
            End With

            '------------------------------------------
            With .Item(5)
                .Index = 5
                .NameText = "Description"
                .Switch = "description="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 10
            End With

            '------------------------------------------
            With .Item(6)
                .Index = 6
                .NameText = "Protocol"
                .Switch = "protocol="
                ' The only editable combo box in this list; Mirrored uses a plain ComboBox.
                .InputControlType = InputControlTypeEnum.EditableComboBox
                ' Bound 4 gives five choices, 0 to 4, matching Count 5; each shows a mixed-case
                ' label but passes an upper-case switch, e.g. "Any" is sent as "ANY".
                .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(4) {}
                .ComboBoxItems.Count = 5
                .ComboBoxItems.Item(0).NameText = "Any"
                .ComboBoxItems.Item(0).Switch = "ANY"

                .ComboBoxItems.Item(1).NameText = "ICMP"
                .ComboBoxItems.Item(1).Switch = "ICMP"

                .ComboBoxItems.Item(2).NameText = "TCP"
                .ComboBoxItems.Item(2).Switch = "TCP"

                .ComboBoxItems.Item(3).NameText = "UDP"
                .ComboBoxItems.Item(3).Switch = "UDP"

                .ComboBoxItems.Item(4).NameText = "RAW"
                .ComboBoxItems.Item(4).Switch = "RAW"

                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 11
            End With

            '------------------------------------------
            With .Item(7)
                .Index = 7
                .NameText = "Mirrored"
                .Switch = "mirrored="
                .InputControlType = InputControlTypeEnum.ComboBox
                ' The yes/no choices come from the shared yesNoCombo_, which the FilterAction list
                ' also uses.
                .ComboBoxItems = yesNoCombo_

                ' Mirrored is the one value entry in this list that does not set QuoteIfSpace.
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 12
            End With

            '------------------------------------------
            With .Item(8)
                .Index = 8
                .NameText = "SourcePort"
                .Switch = "srcport="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 15
            End With

            '------------------------------------------
            With .Item(9)
                .Index = 9
                .NameText = "DestinationPort"
                .Switch = "dstport="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 16
            End With

            '------------------------------------------
            With .Item(10)
                .Index = 10
                .NameText = "Help"
                ' The help entry sets neither InputControlType nor ConcatenateTextValueToPrevText,
                ' unlike every value entry above it.
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                ' 18 leaves a gap after the ports' 16; no entry in this list uses 17.
                .SyntaxID = 18
            End With
        End With
    End Function
End Module
