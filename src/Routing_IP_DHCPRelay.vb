' Builds the top-level item list for the netsh routing IP DHCPRelay context. It has seven command
' entries, Add through Uninstall, and each gets a display name, a lowercase switch word and its
' position. Add, Delete, Dump, Set and Show get their child lists by calling the initializer of
' the matching Routing_IP_DHCPRelay_* module, so the whole subtree is built in this one call.
' Install and Uninstall are leaves. Option Compare Text makes string comparisons in the module
' case-insensitive, and Option Strict On rejects implicit narrowing conversions.
Option Compare Text
Option Strict On
Module Routing_IP_DHCPRelay

    Public Function InitializeNetshRoutingIPDHCPRelayData() As Form1.MyListviewItemsStruct
        Dim lvItems As New Form1.MyListviewItemsStruct
        '*****************************************************************************************
        '**                                                                                     **
        '**                       Main Listview Items                                           **
        '**                                                                                     **
        '*****************************************************************************************

        ReDim lvItems.Item(6)
        ' Count has to agree with the array: ReDim Item(6) gives slots 0 through 6, which is seven
        ' entries.
        lvItems.Count = 7
        lvItems.ExtractDataOfSelectedItemOnly = True
        ' -1 lies outside the valid index range 0 to 6, so the starting value points at no entry.
        lvItems.CurrentlySelectedItem = -1
        lvItems.ParentName = "Netsh Routing IP DHCPRelay"



        lvItems.Item(0).NameText = "Add"
        lvItems.Item(0).Switch = "add"
        lvItems.Item(0).SyntaxID = 5
        lvItems.Item(0).Index = 0
        lvItems.Item(0).SubListviewItems = Routing_IP_DHCPRelay_Add.InitializeNetshRoutingIPDHCPRelayAddData()

        lvItems.Item(1).NameText = "Delete"
        lvItems.Item(1).Switch = "delete"
        lvItems.Item(1).SyntaxID = 5
        lvItems.Item(1).Index = 1
        lvItems.Item(1).SubListviewItems = Routing_IP_DHCPRelay_Delete.InitializeNetshRoutingIPDHCPRelayDeleteData()

        lvItems.Item(2).NameText = "Dump"
        lvItems.Item(2).Switch = "dump"
        lvItems.Item(2).SyntaxID = 5
        lvItems.Item(2).Index = 2
        ' Dump is the only entry in this list that sets ExecuteOnDBLClick and also carries a child
        ' list.
        lvItems.Item(2).ExecuteOnDBLClick = True
        lvItems.Item(2).SubListviewItems = Routing_IP_DHCPRelay_Dump.InitializeNetshRoutingIPDHCPRelayDumpData()

        lvItems.Item(3).NameText = "Install"
        lvItems.Item(3).Switch = "install"
        lvItems.Item(3).SyntaxID = 5
        lvItems.Item(3).Index = 3
        ' Install and Uninstall set IsLeaf and ExecuteOnDBLClick but leave SubListviewItems unset,
        ' unlike the other five entries.
        lvItems.Item(3).IsLeaf = True
        lvItems.Item(3).ExecuteOnDBLClick = True


        lvItems.Item(4).NameText = "Set"
        lvItems.Item(4).Switch = "set"
        lvItems.Item(4).SyntaxID = 5
        lvItems.Item(4).Index = 4
        lvItems.Item(4).SubListviewItems = Routing_IP_DHCPRelay_Set.InitializeNetshRoutingIPDHCPRelaySetData()

        lvItems.Item(5).NameText = "Show"
        lvItems.Item(5).Switch = "show"
        lvItems.Item(5).SyntaxID = 5
        lvItems.Item(5).Index = 5
        lvItems.Item(5).SubListviewItems = Routing_IP_DHCPRelay_Show.InitializeNetshRoutingIPDHCPRelayShowData()

        lvItems.Item(6).NameText = "Uninstall"
        lvItems.Item(6).Switch = "uninstall"
        lvItems.Item(6).SyntaxID = 5
        lvItems.Item(6).Index = 6
        lvItems.Item(6).IsLeaf = True
        lvItems.Item(6).ExecuteOnDBLClick = True

        Return lvItems
    End Function

End Module
