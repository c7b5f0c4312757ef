' Sets up the single-entry menu under DHCP Delete (slot 1 of the DHCP branch), whose only choice
' is Server. It then calls the initializer that fills that entry's parameter list. The array here
' must exist before DHCP_DHCP_Delete_Server runs, because that routine writes beneath its Item(0).
Option Strict Off
Option Explicit On

Module DHCP_DHCP_Delete

    Function InitializeNetshDHCPDHCPDeleteData() As Form1.MyListviewItemsStruct

        ' Upper bound 0 gives exactly one slot, which matches Count = 1.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item = New Form1.MyListviewItemStruct(0) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Count = 1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.CurrentlySelectedItem = -1

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).NameText = "Server"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).Switch = "Server"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).SyntaxID = 5

        ' The Index mirrors the slot number, 0.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).Index = 0

        'Add Baby Listviewitems:
        DHCP_DHCP_Delete_Server.InitializeNetshDHCPDHCPDeleteServerData()

    End Function

End Module
