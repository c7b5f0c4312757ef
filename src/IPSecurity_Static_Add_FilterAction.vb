''' <summary>
''' Describes the parameters of the static-mode add filteraction command as an eight-entry
''' end-of-branch list. The list is returned through the function's implicit return variable rather
''' than written into the tree. Name is the only required value. Three yes/no choices, a three-way
''' action choice and two free-text fields follow, with a help entry in the last slot. Entries keep
''' Index equal to their slot and take SyntaxIDs 7 to 14 in order.
''' </summary>
Module IPSecurity_Static_Add_FilterAction
    '///////////////////////////////////////////////////////////////////////////////////////////////////
    '///Netsh ipsecurity static Add filteraction...FilterAction.
    Public Function InitializeNetshIPSecurityStaticAddFilterActionData() As Form1.MyListviewItemsStruct
        ' As in the filter list, the function name serves as the return variable, so the list
        ' filled in this block is what the caller receives.
        With InitializeNetshIPSecurityStaticAddFilterActionData
            .Count = 8
            ' Bound 7 gives eight slots, 0 to 7, matching Count 8.
            .Item = New Form1.MyListviewItemStruct(7) {}
            ' False together with IsEndOfBranch True, the same pairing the add filter list uses.
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh IPSecurity Static Add FilterAction"

            With .Item(0)
                .Index = 0
                .NameText = "Name"
                .Switch = "name="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                ' Name is the only entry here marked IsRequired; Description, the yes/no choices,
                ' Action and QMSecMethods are not.
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With
            '------------------------------------------
            With .Item(1)
                .Index = 1
                .NameText = "Description"
                .Switch = "description="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With
            '------------------------------------------
            With .Item(2)
                .Index = 2
                .NameText = "QMPFS"
                .Switch = "qmpfs="
                .InputControlType = InputControlTypeEnum.ComboBox
                ' QMPFS and InPass set QuoteIfSpace even though their values come from a combo
                ' box; Soft and Action leave it unset.
                .QuoteIfSpace = True
                .ComboBoxItems = yesNoCombo_
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With

            '------------------------------------------
            With .Item(3)
                .Index = 3
                .NameText = "InPass"
                .Switch = "inpass="
                .InputControlType = InputControlTypeEnum.ComboBox
                .QuoteIfSpace = True
                .ComboBoxItems = yesNoCombo_
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 10
            End With

            '------------------------------------------
            With .Item(4)
                .Index = 4
                .NameText = "Soft"
                .Switch = "soft="
                .InputControlType = InputControlTypeEnum.ComboBox
                ' Soft, QMPFS and InPass all take their choices from yesNoCombo_, the same list
                ' the Filter entry Mirrored uses.
                .ComboBoxItems = yesNoCombo_
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 11
            End With

            '------------------------------------------
            With .Item(5)
                .Index = 5
                .NameText = "Action"
                .Switch = "action="
                .InputControlType = InputControlTypeEnum.ComboBox
                ' Bound 2 gives three choices, 0 to 2, matching Count 3; the labels map to
                ' lower-case switches, e.g. "Block" passes "block", and the control is a plain
                ' ComboBox, unlike the filter list's editable Protocol.
                .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(2) {}
                .ComboBoxItems.Count = 3
                .ComboBoxItems.Item(0).NameText = "Permit"
                .ComboBoxItems.Item(0).Switch = "permit"

                .ComboBoxItems.Item(1).NameText = "Block"
                .ComboBoxItems.Item(1).Switch = "block"

                .ComboBoxItems.Item(2).NameText = "Negotiate"
                .ComboBoxItems.Item(2).Switch = "negotiate"

                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 12
            End With

            '------------------------------------------
            With .Item(6)
                .Index = 6
                .NameText = "QMSecMethods"
                .Switch = "qmsecmethods="
                ' Free text with no list of choices.
                .QuoteIfSpace = True
                .InputControlType = InputControlTypeEnum.TextBox
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 13
            End With

            '------------------------------------------
            With .Item(7)
                .Index = 7
                .NameText = "Help"
                .Switch = "/?"
                ' The help entry is the only one here flagged to run on double-click, and it sets
                ' no input control type.
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                ' 14 follows directly after QMSecMethods' 13, so the SyntaxIDs here run without a
                ' gap, unlike the filter list's jump from 16 to 18.
                .SyntaxID = 14
            End With
        End With
    End Function
End Module
