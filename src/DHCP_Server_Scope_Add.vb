' Sizes and fills the three-entry subcommand list (ExcludeRange, IPRange, ReservedIP) beneath one
' scope node of the shared global NetCommandsVirtualListviewTree_, working by side effect rather
' than through a return value. Each entry is filled first, and then its own initializer is called
' to build that entry's child list. Those initializers index into the array that the ReDim here
' creates, so they must run after it.
Option Compare Text

Module DHCP_Server_Scope_Add

Friend Function InitializeNetshDHCPServerScopeAddData() As Form1.MyListviewItemsStruct

    '//Level 3
    ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2)
    NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Count = 3
    ' True here, whereas each child list sets it False.
    NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.ExtractDataOfSelectedItemOnly = True
    ' -1 lies outside indexes 0 to 2, so nothing starts selected.
    NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = -1

    With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(0) 'add excludeRange
        .NameText = "ExcludeRange"
        .Switch = "excluderange"
        .SyntaxID = 7
        .Index = 0
    End With

    Call InitializeNetshDHCPServerScopeAddExcludeRangeData()

    With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(1) 'add iprange
        .NameText = "IPRange"
        .Switch = "iprange"
        .SyntaxID = 7
        .Index = 1
    End With
    Call InitializeNetshDHCPServerScopeAddIPRangeData()

    With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2) 'add ReservedIP
        .NameText = "ReservedIP"
        .Switch = "reservedip"
        .SyntaxID = 7
        .Index = 2
    End With

    Call InitializeNetshDHCPServerScopeAddReservedIPData()

End Function

End Module
