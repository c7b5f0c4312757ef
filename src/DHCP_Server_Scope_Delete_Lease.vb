' Fills the parameter list for the third entry, Item(2), of the scope's delete branch in the
' shared command tree. The list holds one required text box taking an IP address or host name,
' then a help entry. The delete branch must already have an Item(2) slot, since this code indexes
' it, and the ReDim discards any earlier children.
Option Compare Text

Module DHCP_Server_Scope_Delete_Lease

Friend Function InitializeNetshDHCPServerScopeDeleteLeaseData() As Form1.MyListviewItemsStruct

    ' Count = 2 matches the ReDim bound 1 plus one; with only two entries, CurrentlySelectedItem =
    ' -1 below falls outside indexes 0 and 1.
    NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Count = 2
    ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1)
    NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.ExtractDataOfSelectedItemOnly = False
    NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.IsEndOfBranch = True
    NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.CurrentlySelectedItem = -1
    NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.ParentName = "Netsh DHCP Server Scope Delete Lease"

    ' A single text box accepts either form named in its label, so there is no separate entry for
    ' host names.
    With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0)
        .Index = 0
        .NameText = "IPAddr/HostName"
        .InputControlType = InputControlTypeEnum.TextBox
        .IsRequired = True
        .QuoteIfSpace = True
        .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        .SyntaxID = 8
    End With

    ' The help entry carries the "/?" switch and runs on double-click.
    With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1)
        .Index = 1
        .NameText = "Help"
        .Switch = "/?"
        .ExecuteOnDBLClick = True
        .PermanentBgColor = globalHelpItemBackgroundColor_
        .IsHelpItem = True
        .SyntaxID = 10
    End With

End Function


End Module
