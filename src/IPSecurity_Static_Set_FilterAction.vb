Option Compare Text
Module IPSecurity_Static_Set_FilterAction
    ''' <summary>
    ''' Option list for changing a filter action, identified by either Name or GUID.
    ''' </summary>
    Function InitializeNetshIPSecurityStaticSetFilterActionData() As Form1.MyListviewItemsStruct
        ' All fields are written straight onto the function's implicit return value through this
        ' With block, so the structure returned is exactly what the blocks below build.
        With InitializeNetshIPSecurityStaticSetFilterActionData
            ' Count 10 is nine options plus help. Index follows slot order, and SyntaxID runs 7 to
            ' 16.
            .Count = 10
            ' ReDim to .Count - 1 yields slots 0 to 9. Adding an option means raising Count first,
            ' or the new With .Item(10) block would throw an IndexOutOfRangeException.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' -1 falls outside the 0 to 9 item range, so no real item index is selected at the
            ' start.
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh IPSecurity Static Set FilterAction"

            With .Item(0)
                .Index = 0
                .NameText = "Name"
                .Switch = "name="
                .InputControlType = 1
                .QuoteIfSpace = True
                .IsRequired = True
                ' Name and GUID each list the other's switch in ExclusiveList, so they are
                ' alternatives even though both are marked required.
                .ExclusiveList = "guid=-"
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(1)
                .Index = 1
                .NameText = "GUID"
                .Switch = "guid="
                .InputControlType = 1
                .QuoteIfSpace = True
                .IsRequired = True
                .ExclusiveList = "name=-"
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            ' NewName and Description set neither IsRequired nor ExclusiveList, so both keep the
            ' structure's defaults and take plain typed text, as Name does.
            With .Item(2)
                .Index = 2
                .NameText = "NewName"
                .Switch = "newname="
                .InputControlType = 1
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With

            With .Item(3)
                .Index = 3
                .NameText = "Description"
                .Switch = "description="
                .InputControlType = 1
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 10
            End With

            With .Item(4)
                .Index = 4
                .NameText = "QMPFS"
                .Switch = "qmpfs="
                ' Input type 4 is set on each item here that fills ComboBoxItems, while the
                ' free-text items use type 1.
                .InputControlType = 4
                .QuoteIfSpace = True
                ' QMPFS, InPass and Soft all reuse yesNoCombo_, so their choices stay identical.
                .ComboBoxItems = yesNoCombo_
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 11
            End With

            With .Item(5)
                .Index = 5
                .NameText = "InPass"
                .Switch = "inpass="
                .InputControlType = 4
                .QuoteIfSpace = True
                .ComboBoxItems = yesNoCombo_
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 12
            End With

            With .Item(6)
                .Index = 6
                .NameText = "Soft"
                ' Soft, unlike QMPFS and InPass, does not set QuoteIfSpace even though it shares
                ' the same yesNoCombo_ list, so it keeps the default for that flag.
                .Switch = "soft="
                .InputControlType = 4
                .ComboBoxItems = yesNoCombo_
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 13
            End With

            With .Item(7)
                .Index = 7
                .NameText = "Action"
                .Switch = "action="
                ' Action builds its own fixed list and has no QuoteIfSpace, since none of its
                ' choices contain a space.
                .InputControlType = 4
                ' An upper bound of 2 gives three actions. ComboBoxItems.Count is set to 3 to
                ' match.
                ReDim .ComboBoxItems.Item(2)
                .ComboBoxItems.Count = 3
                ' Each entry pairs a capitalised NameText with a lowercase Switch, for example
                ' NameText "Block" with Switch "block". The three Switch strings are the only
                ' values this item offers.
                .ComboBoxItems.Item(0).NameText = "Permit"
                .ComboBoxItems.Item(0).Switch = "permit"
                .ComboBoxItems.Item(1).NameText = "Block"
                .ComboBoxItems.Item(1).Switch = "block"
                .ComboBoxItems.Item(2).NameText = "Negotiate"
                .ComboBoxItems.Item(2).Switch = "negotiate"
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 14
            End With

            With .Item(8)
                .Index = 8
                .NameText = "QMSecMethods"
                .Switch = "qmsecmethods="
                ' QMSecMethods is a free-text item like Name, with QuoteIfSpace set and no combo
                ' list, so any value is typed in whole.
                .InputControlType = 1
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 15
            End With

            ' Help has no InputControlType, IsRequired or QuoteIfSpace. It relies on
            ' ExecuteOnDBLClick with the "/?" switch and uses the help background colour instead
            ' of the item group colour.
            With .Item(9)
                .Index = 9
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 16
            End With
        End With
    End Function
End Module
