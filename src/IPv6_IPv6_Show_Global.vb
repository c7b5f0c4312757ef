' Sets up the node "Netsh Interface IPv6 Show Global", which is slot 4 under the shared parent
' path. It has a single Store parameter, chosen from a two-choice combo box, followed by a Help
' entry. The node array is sized and flagged first, and then each slot is filled in order.
Option Compare Text

Module IPv6_IPv6_Show_Global
    Function InitializeNetshInterfaceIPv6IPv6ShowGlobalData() As Form1.MyListviewItemsStruct
        ' Count = 2 matches ReDim Item(1), which gives slots 0 and 1. Without Preserve, any
        ' earlier contents of this node are dropped.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(4).SubListviewItems.Count = 2
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(4).SubListviewItems.Item(1)
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(4).SubListviewItems.ExtractDataOfSelectedItemOnly = False '2007/10/17
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(4).SubListviewItems.IsEndOfBranch = True        '= "IPv6 IPv6 Show Global"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(4).SubListviewItems.CurrentlySelectedItem = -1 '2007/09/27
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(4).SubListviewItems.ParentName = "Netsh Interface IPv6 Show Global"
        ' Store uses a ComboBox rather than a text box, so its choices must be supplied in
        ' ComboBoxitems below.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(4).SubListviewItems.Item(0) 'the subitems of the extending netcommand
            .Index = 0
            .NameText = "Store"
            .Switch = "store="
            .InputControlType = InputControlTypeEnum.ComboBox  'an enum can have an underlying Type: http://msdn2.microsoft.com/en-us/library/sbbt4032(VS.80).aspx
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' New MyComboBoxItemStruct(1) {} makes a two-element array with indices 0 and 1, which
            ' matches Count = 2. The Switch of each choice holds the value text for the store=
            ' switch, and the NameText holds the wording shown to the user.
            .ComboBoxitems.Item = New Form1.MyComboBoxItemStruct(1) {}
            .ComboBoxitems.Count = 2
            .ComboBoxitems.Item(0).NameText = "Show information in Stack (Default)"
            .ComboBoxitems.Item(0).Switch = "active"
            .ComboBoxitems.Item(1).NameText = "Show Persistent Information"
            .ComboBoxitems.Item(1).Switch = "persistent"
            .SyntaxID = 7
        End With
        ' Help is placed after Store and takes SyntaxID 8, following Store's 7.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(4).SubListviewItems.Item(1)
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 8
        End With
    End Function
End Module
