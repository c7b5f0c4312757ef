Module IPSecurityDynamic_Dynamic
    ''' <summary>
    ''' Fills the Dynamic menu (Add, Delete, Dump, Set, Show) in place in the global tree. Nothing
    ''' is assigned to the function result, so the tree is the only output.
    ''' </summary>
    Public Function InitializeNetshIPSecurityDynamicData() As Form1.MyListviewItemsStruct
        '///////////////////////////////////////////////////////////////////////////////////////////////////
        '///    ***IPSECURITY DYNAMIC***
        '///////////////////////////////////////////////////////////////////////////////////////////////////

        '///////////////////////////////////////////////////////////////////////////////////////////////////
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item = New Form1.MyListviewItemStruct(4) {}
        ' Five slots (upper bound 4) must agree with this Count.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Count = 5
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.ParentName = "Netsh IPSec Dynamic"

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).NameText = "Add"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).Switch = "add"
        ' All five entries share SyntaxID 5, while the Show entries use 6.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SyntaxID = 5
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).Index = 0
        ' The return value is discarded, so anything this call contributes has to come from side
        ' effects.
        InitializeNetshIPSecurityDynamicAddData()

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).NameText = "Delete"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).Switch = "delete"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SyntaxID = 5
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).Index = 1
        InitializeNetshIPSecurityDynamicDeleteData()

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(2).NameText = "Dump"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(2).Switch = "dump"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(2).SyntaxID = 5
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(2).Index = 2
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(2).ExecuteOnDBLClick = True
        ' Dump is the only child here whose returned list is assigned directly.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems = Dynamic_Dump.InitializeNetshIPSecurityDynamicDumpData

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).NameText = "Set"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).Switch = "set"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SyntaxID = 5
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).Index = 3
        InitializeNetshIPSecurityDynamicSetData()

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(4).NameText = "Show"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(4).Switch = "show"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(4).SyntaxID = 5
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(4).Index = 4
        ' This call writes Item(4).SubListviewItems itself, so it must stay after the allocation
        ' above. Its return value is ignored.
        InitializeNetshIPSecurityDynamicShowData()
    End Function
End Module
