' Fills the leaf list under the PrefixPolicy entry, which is slot 5 of the IPv6 Delete level in
' the shared tree. The list gets three entries: a required prefix field, an optional store
' drop-down and a help entry. The function indexes Item(5) directly, so it must run after
' IPv6_IPv6_Delete has allocated the seven-slot parent array; IPv6_IPv6_Delete calls it right
' after setting that slot's own fields. Each entry is built in a local SubItem and then assigned
' into the slot that matches its Index.
Option Compare Text
Option Explicit On

Module IPv6_IPv6_Delete_PrefixPolicy
    Public Function InitializeNetshInterfaceIPv6IPv6DeletePrefixPolicyData() As Form1.MyListviewItemsStruct
        ' Count = 3 must agree with the ReDim below, whose upper bound of 2 gives slots 0 to 2.
        ' Because ReDim is used without Preserve, it also drops any entries left from an earlier
        ' run.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(5).SubListviewItems.Count = 3
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(5).SubListviewItems.Item(2)
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(5).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(5).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(5).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(5).SubListviewItems.ParentName = "Netsh Interface IPv6 Delete PrefixPolicy"
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(5).SubListviewItems
            Dim SubItem As New Form1.MyListviewItemStruct
            With SubItem
                .Index = 0
                .NameText = "Prefix"
                .Switch = "prefix="
                .InputControlType = 1
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' SyntaxID in this list runs 7, 8, 9, one value per entry in slot order.
                .SyntaxID = 7
            End With
            .Item(0) = SubItem

            ' SubItem is pointed at a new instance before each entry, so flags such as IsRequired
            ' on Prefix do not carry over to Store or Help.
            SubItem = New Form1.MyListviewItemStruct
            With SubItem
                .Index = 1
                .NameText = "Store"
                .Switch = "store="
                ' Type 4 is the only input type here that comes with a ComboBoxItems list; the
                ' free-text Prefix uses 1.
                .InputControlType = 4
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' An upper bound of 1 gives two choices, matching Count = 2, and each choice pairs
                ' a display NameText with a lowercase Switch value.
                ReDim .ComboBoxItems.Item(1)
                .ComboBoxItems.Count = 2
                .ComboBoxItems.Item(0).NameText = "Until Next Boot (Active)"
                .ComboBoxItems.Item(0).Switch = "active"
                .ComboBoxItems.Item(1).NameText = "Persistent"
                .ComboBoxItems.Item(1).Switch = "persistent"
                .SyntaxID = 8
            End With
            .Item(1) = SubItem

            SubItem = New Form1.MyListviewItemStruct
            With SubItem
                ' Help sets neither InputControlType nor IsRequired; it is flagged IsHelpItem and
                ' ExecuteOnDBLClick and uses the separate help background colour.
                .Index = 2
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 9
            End With
            .Item(2) = SubItem
        End With

    End Function
End Module
