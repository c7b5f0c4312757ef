' Fills the leaf list for the IPv6 Renew command, which is slot 6 of the same parent level
' (Item(4)) that holds the Delete branch in slot 2. The list gets an optional interface field and
' a help entry. The function writes straight into the shared tree, so the parent's array must
' already reach slot 6 when it runs.
Option Compare Text
Option Explicit On
Module IPv6_IPv6_Renew
    Public Function InitializeNetshInterfaceIPv6IPv6RenewData() As Form1.MyListviewItemsStruct
        ' Count 2 matches the ReDim to upper bound 1, which gives slots 0 and 1; without Preserve,
        ' any earlier entries are dropped.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(6).SubListviewItems.Count = 2
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(6).SubListviewItems.Item(1)
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(6).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(6).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(6).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(6).SubListviewItems.ParentName = "Netsh Interface IPv6 Renew"
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(6).SubListviewItems
            Dim SubItem As New Form1.MyListviewItemStruct
            With SubItem
                .Index = 0
                ' Interface is not marked IsRequired here, unlike the interface field in the Route
                ' list, so in this list the entry is optional.
                .NameText = "Interface"
                .Switch = "interface="
                .InputControlType = 1
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With
            .Item(0) = SubItem

            ' A fresh instance keeps the Interface entry's input settings off the Help entry,
            ' which as the second entry gets SyntaxID 8.
            SubItem = New Form1.MyListviewItemStruct
            With SubItem
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 8
            End With
            .Item(1) = SubItem
        End With
    End Function
End Module
