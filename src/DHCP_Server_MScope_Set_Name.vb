' Fills the child group of the Name entry (slot 3 of the MScope Set group) directly inside the
' shared tree, instead of building and returning a local group. The group holds a required
' free-text NewName input in slot 0 and a Help item in slot 1. It works only after the Set
' initializer has allocated its seven-slot array, which happens before this is called.
Option Compare Text
Imports CommandXpress.Form1

Module DHCP_Server_MScope_Set_Name

    ''' <summary>
    ''' Nothing is assigned to the result, and the caller discards it. If slot 3 of the parent array
    ''' did not yet exist, the first indexing step would fail.
    ''' </summary>
    Function InitializeNetshDHCPServerMScopeSetNameData() As MyListviewItemsStruct
        ' -----------------------------------
        ' Initialize struct for item level 4
        ' -----------------------------------
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.Count = 2
        ' A bound of 1 gives two slots, matching the Count of 2 set on the line before. Both slots
        ' are filled below.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.Item = New MyListviewItemStruct(1) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.ExtractDataOfSelectedItemOnly = False ' Specifies we want to capture the parent sub listview items data, if any.
        ' End of branch: the two items below are leaves with no deeper groups.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.ParentName = "Netsh DHCP Server MScope Set Name" ' Used as flag to recognize group.
        ' Add child items Name
        ' =================================
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.Item(0) = New MyListviewItemStruct() With {.Index = 0, .NameText = "NewName", .InputControlType = 1, .IsRequired = True, .QuoteIfSpace = True, .PermanentBgColor = globalItemGroup_1_BackgroundColoR_, .SyntaxID = 8}

        ' Help passes "/?" and runs on double-click. It is identical to the Help items in the
        ' ScopeLife, State and TTL groups.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.Item(1) = New MyListviewItemStruct() With {.Index = 1, .NameText = "Help", .Switch = "/?", .ExecuteOnDBLClick = True, .PermanentBgColor = globalHelpItemBackgroundColor_, .IsHelpItem = True, .SyntaxID = 9}

    End Function

End Module
