' Fills the parameter list for the first entry of the scope's delete branch, which is Item(1),
' beside the add branch Item(0) under the same scope node. The list holds two required address
' text boxes and a help entry. The delete branch node must already have its Item(0) slot, since
' this code indexes it, and the ReDim discards any earlier children. SyntaxID values run 8 to 10.
Option Compare Text

Module DHCP_Server_Scope_Delete_ExcludeRange

Friend Function InitializeNetshDHCPServerScopeDeleteExcludeRangeData() As Form1.MyListviewItemsStruct

    ' Count = 3 matches the ReDim bound 2 plus one; the two must change together whenever entries
    ' are added or removed.
    NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Count = 3
    ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(2)
    NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.ExtractDataOfSelectedItemOnly = False
    ' As in the add lists, the node is marked as the end of a branch with no entry selected; -1
    ' lies outside indexes 0 to 2.
    NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.IsEndOfBranch = True
    NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = -1
    NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.ParentName = "Netsh DHCP Server Scope delete ExcludeRange"

    With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0)
        .Index = 0
        .NameText = "StartIPAddress"
        .InputControlType = InputControlTypeEnum.TextBox
        .IsRequired = True
        .QuoteIfSpace = True
        .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        .SyntaxID = 8
    End With

    With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(1)
        .Index = 1
        .NameText = "EndIPAddress"
        .InputControlType = InputControlTypeEnum.TextBox
        .IsRequired = True
        .QuoteIfSpace = True
        .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        .SyntaxID = 9
    End With

    ' The help entry, last at index 2, carries the "/?" switch, runs on double-click and takes the
    ' help colour.
    With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(2)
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
