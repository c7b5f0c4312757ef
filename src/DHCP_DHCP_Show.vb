' Sets up the one-entry list under DHCP Show, holding a single Server entry. Unlike the Add,
' Delete and Server branches, no further initializer is called and no child array is allocated
' below that entry. Instead it is flagged IsLeaf and ExecuteOnDBLClick.
Option Strict Off
Option Explicit On

Module DHCP_DHCP_Show

    Function InitializeNetshDHCPDHCPShowData() As Form1.MyListviewItemsStruct

        ' Upper bound 0 yields one slot, and Count = 1 on the next line must agree with it.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item = New Form1.MyListviewItemStruct(0) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Count = 1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.ExtractDataOfSelectedItemOnly = True

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.CurrentlySelectedItem = -1

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).NameText = "Server"

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).Switch = "Server"

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SyntaxID = 5

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).Index = 0

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).ExecuteOnDBLClick = True
        ' IsLeaf is set only on this entry among these files. The other entries either get their
        ' own SubListviewItems or sit in lists marked IsEndOfBranch.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).IsLeaf = True

    End Function

End Module
