' Builds the six-entry child list for slot 2 (3 - 1) under node 7, 1, 2, 7, 4 of the shared
' NetCommandsVirtualListviewTree_. It holds a required text entry and a required combo box
' coloured with background group 1, then three text entries coloured with group 2, and a trailing
' Help item. The two middle group-2 entries carry switches and are flagged
' ConcatenateTextValueToPrevText. Each entry's Index equals the slot it is written to, and the
' path down to slot 2 of Item(4) must already exist.
Option Compare Text

Module DHCP_Server_Scope_Set_OptionValue

    Function InitializeNetshDHCPServerScopeSetOptionValueData() As Form1.MyListviewItemsStruct

        ' Count 6 pairs with the ReDim upper bound 6 - 1 = 5, giving slots 0 through 5. Changing
        ' one without the other leaves Count out of step with the array.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(3 - 1).SubListviewItems.Count = 6

        ' ReDim without Preserve discards any earlier contents of this list before the six stores
        ' below.
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(3 - 1).SubListviewItems.Item(6 - 1)

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(3 - 1).SubListviewItems.ExtractDataOfSelectedItemOnly = False

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(3 - 1).SubListviewItems.IsEndOfBranch = True

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(3 - 1).SubListviewItems.CurrentlySelectedItem = -1

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(3 - 1).SubListviewItems.ParentName = "Netsh DHCP Server Scope Set OptionValue"


        Dim optioncode4 As New Form1.MyListviewItemStruct
        With optioncode4
            .Index = 1 - 1
            .NameText = "OptionCode"
            .InputControlType = InputControlTypeEnum.TextBox
            .IsRequired = True
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(3 - 1).SubListviewItems.Item(1 - 1) = optioncode4


        Dim optiondatatype4 As New Form1.MyListviewItemStruct
        With optiondatatype4
            .Index = 2 - 1
            .NameText = "OptionDataType"
            .InputControlType = InputControlTypeEnum.ComboBox
            .IsRequired = True
            ' The combo box's own item array is sized before its entries are written. Upper bound
            ' 5 - 1 gives slots 0 to 4 for the five choices, and Count is set to 5 to match.
            ReDim .ComboBoxItems.Item(5 - 1)
            .ComboBoxItems.Count = 5
            ' Each choice uses the same string for its displayed NameText and its Switch, so the
            ' shown text and the Switch value never differ.
            .ComboBoxItems.Item(1 - 1).NameText = "BYTE"
            .ComboBoxItems.Item(1 - 1).Switch = "BYTE"
            .ComboBoxItems.Item(2 - 1).NameText = "WORD"
            .ComboBoxItems.Item(2 - 1).Switch = "WORD"
            .ComboBoxItems.Item(3 - 1).NameText = "DWORD"
            .ComboBoxItems.Item(3 - 1).Switch = "DWORD"
            .ComboBoxItems.Item(4 - 1).NameText = "STRING"
            .ComboBoxItems.Item(4 - 1).Switch = "STRING"
            .ComboBoxItems.Item(5 - 1).NameText = "IPADDRESS"
            .ComboBoxItems.Item(5 - 1).Switch = "IPADDRESS"
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 9
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(3 - 1).SubListviewItems.Item(2 - 1) = optiondatatype4


        ' UserClassName and VendorClassName are the only entries in this list whose Switch ends in
        ' "=" and that have ConcatenateTextValueToPrevText set. Neither one is marked IsRequired.
        Dim userclassname4 As New Form1.MyListviewItemStruct
        With userclassname4
            .Index = 3 - 1
            .NameText = "UserClassName"
            .Switch = "user="
            .InputControlType = InputControlTypeEnum.TextBox
            .ConcatenateTextValueToPrevText = True
            .QuoteIfSpace = True
            .SyntaxID = 10
            ' From this entry on, the text fields use background group 2 instead of group 1, which
            ' sets the class-name and value fields apart visually from the code and type fields.
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(3 - 1).SubListviewItems.Item(3 - 1) = userclassname4


        Dim vendorclassname4 As New Form1.MyListviewItemStruct
        With vendorclassname4
            .Index = 4 - 1
            .NameText = "VendorClassName"
            .Switch = "vendor="
            .InputControlType = InputControlTypeEnum.TextBox
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .ConcatenateTextValueToPrevText = True
            .QuoteIfSpace = True
            .SyntaxID = 11
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(3 - 1).SubListviewItems.Item(4 - 1) = vendorclassname4


        Dim optionvalue4 As New Form1.MyListviewItemStruct
        With optionvalue4
            .Index = 5 - 1
            .NameText = "OptionValue"
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            ' OptionValue is required, like OptionCode and OptionDataType, but unlike them it is
            ' coloured with group 2 and has no Switch.
            .IsRequired = True
            .SyntaxID = 12
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(3 - 1).SubListviewItems.Item(5 - 1) = optionvalue4


        Dim help10 As New Form1.MyListviewItemStruct
        With help10
            .Index = 6 - 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .IsHelpItem = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .SyntaxID = 13
        End With
        ' Help fills the last slot, index 5, which the ReDim to upper bound 6 - 1 makes available.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(3 - 1).SubListviewItems.Item(6 - 1) = help10

    End Function

End Module
