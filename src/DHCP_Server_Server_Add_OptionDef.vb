' Fills the child list of the OptionDefinition entry under the DHCP server add node with eight
' items for the optiondef subcommand. First come the required code, name and data type, then an
' array flag, a vendor class, a comment, a default value and a help item. The three required items
' use group 1 colour and the four after them use group 2. As with the sibling initializers, the
' add-level ReDim must already have created this entry. The header fields are set before the item
' array is sized and filled.
Option Compare Text
Option Explicit On
Option Strict On

Module DHCP_Server_Server_Add_OptionDef

    Public Function InitializeNetshDHCPServerServerAddOptionDefinitionData() As Form1.MyListviewItemsStruct


        'Set the index.
        'NetCommandsVirtualListviewTree_(7).SubListviewItems.Item(1) = netsh
        'NetCommandsVirtualListviewTree_(7).SubListviewItems.Item(1).SubListviewItems.Item(2) = dhcp node
        'NetCommandsVirtualListviewTree_(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0) = Server
        'NetCommandsVirtualListviewTree_(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2) = OptionDefinition

        'netsh
        '     dhcp
        '             server
        '                     add
        '                            Optiondef <OptionCode> <OptionName> <OptionDataType> IsArray=<ArrayCheckBoxItem> vendor=<VendorClass> comment=<OptionComment> <OptionTypeDefaultValue>
        '               <Help>

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Count = 8
        ' False like the other leaf lists, in contrast to True at the add level.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ' A leaf: none of the eight items is given a child list.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.ParentName = "Netsh DHCP Server Add OptionDef"
        ' Eight slots, 0 To 7, matching the Count of 8 set above.
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(0 To 7)

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(0)
            .Index = 0
            .NameText = "OptionCode"
            .InputControlType = InputControlTypeEnum.TextBox
            ' Code, name and data type are the only required items; the four after them do not set
            ' IsRequired.
            .IsRequired = True
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' SyntaxID equals Index plus 6, so it runs 6 to 13 across the list.
            .SyntaxID = 6
        End With
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(1)
            .Index = 1
            .NameText = "OptionName"
            .InputControlType = InputControlTypeEnum.TextBox
            .IsRequired = True
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(2)
            .Index = 2
            .NameText = "OptionDataType"
            ' A combo box of five data types whose display text and switch value are the same
            ' word, so display and value never differ. Count 5 matches the 0 To 4 bounds.
            .InputControlType = InputControlTypeEnum.ComboBox
            .IsRequired = True
            ReDim .ComboBoxItems.Item(0 To 4)
            .ComboBoxItems.Count = 5
            .ComboBoxItems.Item(0).NameText = "BYTE"
            .ComboBoxItems.Item(0).Switch = "BYTE"
            .ComboBoxItems.Item(1).NameText = "WORD"
            .ComboBoxItems.Item(1).Switch = "WORD"
            .ComboBoxItems.Item(2).NameText = "DWORD"
            .ComboBoxItems.Item(2).Switch = "DWORD"
            .ComboBoxItems.Item(3).NameText = "STRING"
            .ComboBoxItems.Item(3).Switch = "STRING"
            .ComboBoxItems.Item(4).NameText = "IPADDRESS"
            .ComboBoxItems.Item(4).Switch = "IPADDRESS"
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With


        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(3)
            .Index = 3
            .NameText = "IsArray"
            ' Switch IsArray with combo values 0 for unary and 1 for arrayed, following the
            ' IsArray= form in the syntax comment. From this item on, items take the group 2
            ' colour.
            .Switch = "IsArray"
            .InputControlType = InputControlTypeEnum.ComboBox
            ReDim .ComboBoxItems.Item(0 To 1)
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item(0).NameText = "Unary or non-arrayed"
            .ComboBoxItems.Item(0).Switch = "0"
            .ComboBoxItems.Item(1).NameText = "Arrayed"
            .ComboBoxItems.Item(1).Switch = "1"
            .SyntaxID = 9
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        End With

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(4)
            .Index = 4
            .NameText = "VendorClass"
            ' The switch ends in = and ConcatenateTextValueToPrevText is set, the same pairing
            ' used for OptionComment below. This matches the vendor= and comment= forms in the
            ' syntax comment.
            .Switch = "vendor="
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .ConcatenateTextValueToPrevText = True
            .SyntaxID = 10
        End With

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(5)
            .Index = 5
            .NameText = "OptionComment"
            ' Like VendorClass, this value is quoted when it holds a space.
            .Switch = "comment="
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 11
        End With

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(6)
            .Index = 6
            ' Has no switch, unlike the three optional items before it, and it is not required.
            .NameText = "OptionTypeDefaultValue"
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .SyntaxID = 12
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        End With

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(7)
            .Index = 7
            .NameText = "Help"
            ' Help takes the last slot and SyntaxID 13, with /?, double-click execution and the
            ' shared help colour.
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .IsHelpItem = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .SyntaxID = 13
        End With

    End Function


End Module
