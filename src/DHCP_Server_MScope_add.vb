' Builds the two-entry menu for adding to an mscope, located at Item(2).Item(6).Item(0) below the
' DHCP branch, with ExcludeRange and IPRange as alternatives. Each entry is filled before its own
' initializer is called, because DHCP_Server_MScope_add_ExcludeRange writes into slot 0's
' SubListviewItems and DHCP_Server_MScope_add_IPRange into slot 1's. This routine does not
' allocate the levels above its own array, so those arrays must already hold indexes 6 and 0 when
' it runs.
Option Strict Off
Option Explicit On

Module DHCP_Server_MScope_add

    Function InitializeNetshDHCPServerMScopeAddData() As Form1.MyListviewItemsStruct

        ' Upper bound 1 gives slots 0 and 1, which matches Count = 2.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(0).SubListviewItems.Item = New Form1.MyListviewItemStruct(1) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(0).SubListviewItems.Count = 2
        ' True at this menu level, whereas the two range lists below set it False.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(0).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = -1

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(0).SubListviewItems.Item(0).NameText = "ExcludeRange"
        ' The Switch keeps the lower-case form, while NameText uses mixed case.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(0).SubListviewItems.Item(0).Switch = "excluderange"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(0).SubListviewItems.Item(0).SyntaxID = 8
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(0).SubListviewItems.Item(0).Index = 0
        DHCP_Server_MScope_add_ExcludeRange.InitializeNetshDHCPServerMScopeAddExcludeRangeData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(0).SubListviewItems.Item(1).NameText = "IPRange"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(0).SubListviewItems.Item(1).Switch = "iprange"
        ' Both menu entries share SyntaxID 8, and their parameter lists continue from 9.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(0).SubListviewItems.Item(1).SyntaxID = 8
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(0).SubListviewItems.Item(1).Index = 1
        DHCP_Server_MScope_add_IPRange.InitializeNetshDHCPServerMScopeAddIPRangeData()


    End Function

End Module
