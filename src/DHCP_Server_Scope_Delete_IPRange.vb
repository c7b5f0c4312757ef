' Fills the parameter list for the second entry, Item(1), of the scope's delete branch in the
' shared command tree. It holds required start and end address text boxes plus a help entry, with
' SyntaxID values 8 to 10. The delete branch must already have an Item(1) slot, because this code
' indexes it, and the ReDim drops any earlier children.
Option Compare Text

Module DHCP_Server_Scope_Delete_IPRange

Friend Function InitializeNetshDHCPServerScopeDeleteIPRangeData() As Form1.MyListviewItemsStruct

    ' Count = 3 must stay equal to the ReDim bound 2 plus one; the two lines change together.
    NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Count = 3
    ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2)
    NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.ExtractDataOfSelectedItemOnly = False
    ' These are the same flags as in the other scope lists: end of branch,
    ' ExtractDataOfSelectedItemOnly False, and nothing selected at start, since -1 lies below
    ' index 0.
    NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.IsEndOfBranch = True
    NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.CurrentlySelectedItem = -1
    NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.ParentName = "Netsh DHCP Server Scope delete IPRange"

    With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0)
        .Index = 0
        .NameText = "StartIPAddress"
        .InputControlType = InputControlTypeEnum.TextBox
        .IsRequired = True
        .QuoteIfSpace = True
        .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        .SyntaxID = 8
    End With

    With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(1)
        .Index = 1
        .NameText = "EndIPAddress"
        .InputControlType = InputControlTypeEnum.TextBox
        .IsRequired = True
        .QuoteIfSpace = True
        .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        .SyntaxID = 9
    End With

    ' Help is last at index 2, with the "/?" switch, run on double-click and drawn in the help
    ' background colour.
    With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2)
        .Index = 2
        .NameText = "Help"
        .Switch = "/?"
        .ExecuteOnDBLClick = True
        .PermanentBgColor = globalHelpItemBackgroundColor_
        .IsHelpItem = True
        .SyntaxID = 10
    End With

End Function


End Module
