''' <summary>
''' Fills the five-entry command level for IPSec dynamic mode in the shared
''' NetCommandsVirtualListviewTree_. It writes straight into the node reached through Item(7),
''' Item(4) and Item(1) rather than building a local list. The entry array is allocated first. Each
''' entry then gets its label, netsh switch, syntax group and position, and a per-command
''' initializer fills that entry's children. Dump's children come back as a return value and are
''' assigned here. The Show initializer stores its own result into the tree, so it must run after
''' the allocation it writes into.
''' </summary>
Module IPSecurityDynamic_Dynamic
    Public Function InitializeNetshIPSecurityDynamicData() As Form1.MyListviewItemsStruct
        '///////////////////////////////////////////////////////////////////////////////////////////////////
        '///    ***IPSECURITY DYNAMIC***
        '///////////////////////////////////////////////////////////////////////////////////////////////////

        '///////////////////////////////////////////////////////////////////////////////////////////////////
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item = New Form1.MyListviewItemStruct(4) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Count = 5
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        ' -1 lies outside the 0 to 4 range of the entries, so the level starts without any entry
        ' index held as selected.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.ParentName = "Netsh IPSec Dynamic"

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).NameText = "Add"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).Switch = "add"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SyntaxID = 5
        ' Each entry at this level keeps Index equal to its array slot, 0 through 4.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).Index = 0
        InitializeNetshIPSecurityDynamicAddData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).NameText = "Delete"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).Switch = "delete"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SyntaxID = 5
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).Index = 1
        InitializeNetshIPSecurityDynamicDeleteData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(2).NameText = "Dump"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(2).Switch = "dump"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(2).SyntaxID = 5
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(2).Index = 2
        ' Dump is the only entry at this level flagged to run on double-click.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(2).ExecuteOnDBLClick = True
        ' Unlike the other four entries, Dump's children are taken from the returned list and
        ' stored here directly.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems = Dynamic_Dump.InitializeNetshIPSecurityDynamicDumpData

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).NameText = "Set"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).Switch = "set"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SyntaxID = 5
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).Index = 3
        InitializeNetshIPSecurityDynamicSetData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(4).NameText = "Show"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(4).Switch = "show"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(4).SyntaxID = 5
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(4).Index = 4
        ' Called after slot 4 has been labelled; the Show initializer builds the ten-entry show
        ' list and assigns it to this same slot's SubListviewItems itself, so the return value is
        ' not needed here.
        InitializeNetshIPSecurityDynamicShowData()
    End Function
End Module
