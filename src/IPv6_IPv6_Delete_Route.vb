' Fills the leaf list under the Route entry, which is slot 6 of the IPv6 Delete level. The list
' gets five entries: required prefix and interface fields, an optional next-hop field, a store
' drop-down and a help entry. It follows the same pattern as the PrefixPolicy list: size the
' array, set the list-level flags, then build each entry in a fresh SubItem and assign it to the
' slot matching its Index. IPv6_IPv6_Delete must have allocated the parent's seven slots before
' this runs, because this function writes through Item(6) directly.
Option Compare Text
Option Explicit On
Module IPv6_IPv6_Delete_Route
    Public Function InitializeNetshInterfaceIPv6IPv6DeleteRouteData() As Form1.MyListviewItemsStruct
        ' Count 5 pairs with the ReDim to upper bound 4, which gives slots 0 to 4. Inserting a
        ' parameter before Help means raising both values and moving Help's Index and slot up by
        ' one.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Count = 5
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4)
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ' IsEndOfBranch marks this list as a leaf, and ExtractDataOfSelectedItemOnly is False
        ' here, unlike the True set on the Delete level above.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.ParentName = "Netsh Interface IPv6 Delete Route"
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems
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
                .SyntaxID = 7
            End With
            .Item(0) = SubItem

            ' Prefix and Interface are the only entries marked IsRequired; NextHop and Store leave
            ' it unset.
            SubItem = New Form1.MyListviewItemStruct
            With SubItem
                .Index = 1
                .NameText = "Interface"
                .Switch = "interface="
                .InputControlType = 1
                .IsRequired = True
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With
            .Item(1) = SubItem

            ' NextHop is a free-text field like Prefix and Interface (InputControlType 1), but
            ' unlike them it is optional.
            SubItem = New Form1.MyListviewItemStruct
            With SubItem
                .Index = 2
                .NameText = "NextHop"
                .Switch = "nexthop="
                .InputControlType = 1
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With
            .Item(2) = SubItem

            SubItem = New Form1.MyListviewItemStruct
            With SubItem
                .Index = 3
                .NameText = "Store"
                .Switch = "store="
                .InputControlType = 4
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' These are the same two store choices as in the PrefixPolicy list: an upper bound
                ' of 1 gives two slots, matching Count = 2.
                ReDim .ComboBoxItems.Item(1)
                .ComboBoxItems.Count = 2
                .ComboBoxItems.Item(0).NameText = "Until Next Boot (Active)"
                .ComboBoxItems.Item(0).Switch = "active"
                .ComboBoxItems.Item(1).NameText = "Persistent"
                .ComboBoxItems.Item(1).Switch = "persistent"
                .SyntaxID = 10
            End With
            .Item(3) = SubItem

            SubItem = New Form1.MyListviewItemStruct
            With SubItem
                .Index = 4
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                ' SyntaxID rises by one per entry, 7 through 11, so Help carries 11 here rather
                ' than the 9 it has in the three-entry PrefixPolicy list.
                .SyntaxID = 11
            End With
            .Item(4) = SubItem
        End With
    End Function
End Module
