' Populates child slot 11 of the shared NetCommandsVirtualListviewTree_ path with the six entries
' for the DHCP server set OptionValue command. The first With block sizes the item array and sets
' the node flags, and the second fills each slot. The order matters: ReDim without Preserve clears
' the array, so sizing after filling would wipe the entries. Every entry's Index equals its array
' position, and the help entry sits last.
Option Compare Text
Option Explicit On

Module DHCP_Server_Server_Set_OptionValue
    Public Function InitializeNetshDHCPServerServerSetOptionValueData() As Form1.MyListviewItemsStruct
        '"Netsh DHCP Server Set OptionValue OptionId = <dword> OptionDataType = < BYTE|WORD|DWORD|STRING|IPADDRESS> [[ClassName=] < user | vendor >] OptionValue = array of OptionDataType 

        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(11).SubListviewItems
            ' Count must agree with the ReDim below: an upper bound of 5 yields six slots, indices
            ' 0 through 5.
            .Count = 6
            ReDim .Item(5)

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' -1 lies outside the 0..5 slot range, so no entry starts out as the current
            ' selection.
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh DHCP Server Set OptionValue"
        End With

        '###################################################################################################
        'netsh dhcp server set OptionValue
        '###################################################################################################
        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(11).SubListviewItems

            .Item(0).Index = 0
            .Item(0).NameText = "OptionCode"
            .Item(0).InputControlType = InputControlTypeEnum.TextBox
            .Item(0).IsRequired = True
            .Item(0).QuoteIfSpace = True
            .Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(0).SyntaxID = 6
            '################################################################################
            .Item(1).Index = 1
            .Item(1).NameText = "OptionDataType"
            .Item(1).InputControlType = InputControlTypeEnum.ComboBox
            .Item(1).IsRequired = True
            ' The combo list gets five slots (upper bound 4), matching the Count of 5 set next and
            ' the five data types in the syntax line above.
            ReDim .Item(1).ComboBoxItems.Item(4)
            .Item(1).ComboBoxItems.Count = 5
            ' Each choice uses the same string for NameText and Switch, so the label and the
            ' switch text of a choice never differ.
            .Item(1).ComboBoxItems.Item(0).NameText = "BYTE"
            .Item(1).ComboBoxItems.Item(0).Switch = "BYTE"

            .Item(1).ComboBoxItems.Item(1).NameText = "WORD"
            .Item(1).ComboBoxItems.Item(1).Switch = "WORD"

            .Item(1).ComboBoxItems.Item(2).NameText = "DWORD"
            .Item(1).ComboBoxItems.Item(2).Switch = "DWORD"

            .Item(1).ComboBoxItems.Item(3).NameText = "STRING"
            .Item(1).ComboBoxItems.Item(3).Switch = "STRING"

            .Item(1).ComboBoxItems.Item(4).NameText = "IPADDRESS"
            .Item(1).ComboBoxItems.Item(4).Switch = "IPADDRESS"
            .Item(1).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(1).SyntaxID = 7
            '##########################################################
            .Item(2).Index = 2
            ' Both class-name entries carry switches ending in '=' and set
            ' ConcatenateTextValueToPrevText, and neither is marked required, in line with the
            ' optional [ClassName=] part of the syntax.
            .Item(2).NameText = "UserClassName"
            .Item(2).Switch = "user="
            .Item(2).InputControlType = InputControlTypeEnum.TextBox
            .Item(2).ConcatenateTextValueToPrevText = True
            .Item(2).QuoteIfSpace = True '##NEW
            .Item(2).SyntaxID = 8
            ' Items 2 through 4 share the group 2 colour, setting them apart from the group 1
            ' option code and data type.
            .Item(2).PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            '#####################################################################
            .Item(3).Index = 3
            .Item(3).NameText = "VendorClassName"
            .Item(3).Switch = "vendor="
            .Item(3).InputControlType = InputControlTypeEnum.TextBox
            .Item(3).PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .Item(3).ConcatenateTextValueToPrevText = True
            .Item(3).QuoteIfSpace = True '##NEW
            .Item(3).SyntaxID = 9
            '#####################################################################
            .Item(4).Index = 4
            .Item(4).NameText = "OptionValue"
            .Item(4).InputControlType = InputControlTypeEnum.TextBox
            .Item(4).QuoteIfSpace = True '##NEW
            ' OptionValue is required even though the class names before it are not.
            .Item(4).IsRequired = True
            .Item(4).SyntaxID = 10
            .Item(4).PermanentBgColor = globalItemGroup_2_BackgroundColoR_

            '#####################################################################
            .Item(5).Index = 5
            ' Kept in the last slot so that indices 0 through 4 stay the command arguments in
            ' syntax order.
            .Item(5).NameText = "Help"
            .Item(5).Switch = "/?"
            .Item(5).ExecuteOnDBLClick = True
            .Item(5).IsHelpItem = True
            .Item(5).PermanentBgColor = globalHelpItemBackgroundColor_
            .Item(5).SyntaxID = 11

        End With
    End Function
End Module
