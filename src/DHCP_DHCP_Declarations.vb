' Builds the four-entry command menu of the DHCP branch at Item(7).Item(1) of
' NetCommandsVirtualListviewTree_: Add, Delete, Server and Show, in slots 0 to 3. The array is
' allocated before any entry is touched. Each entry's NameText, Switch, SyntaxID and Index are set
' first, and only then is the initializer for that entry's own subtree called, since those
' initializers write beneath the entry just filled. All results travel through the shared tree,
' and the declared return value is left at its default.
Option Strict Off
Option Explicit On

Module DHCP_DHCP_Declarations

    Function InitializeNetshDHCPDHCPData() As Form1.MyListviewItemsStruct

        ' Upper bound 3 gives slots 0..3, which matches Count = 4 two lines down.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item = New Form1.MyListviewItemStruct(3) {}

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Count = 4
        ' True at this menu level, whose entries are alternative subcommands. The parameter lists
        ' deeper in the tree set it False.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.CurrentlySelectedItem = -1

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(0).NameText = "Add"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(0).Switch = "Add"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(0).SyntaxID = 4
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(0).Index = 0

        ' Called as a statement with its result discarded, like the three initializers that
        ' follow.
        DHCP_DHCP_Add_Declarations.InitializeNetshDHCPDHCPAddData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(1).NameText = "Delete"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(1).Switch = "Delete"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(1).SyntaxID = 4
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(1).Index = 1

        DHCP_DHCP_Delete.InitializeNetshDHCPDHCPDeleteData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).NameText = "Server"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).Switch = "Server"
        ' Only the Server entry is marked NoExecute at this level.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).NoExecute = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SyntaxID = 4
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).Index = 2
        DHCP_DHCP_Server.InitializeNetshDHCPDHCPServerData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(3).NameText = "Show"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(3).Switch = "Show"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(3).SyntaxID = 4
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(3).Index = 3
        DHCP_DHCP_Show.InitializeNetshDHCPDHCPShowData()


    End Function

End Module
