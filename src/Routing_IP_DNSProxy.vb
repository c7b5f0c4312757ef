' Builds the top-level item list for the netsh routing IP DNSProxy context. It has five command
' entries: Dump, Install, Set, Show and Uninstall. Dump, Set and Show each get a child list from
' the initializer of the matching Routing_IP_DNSProxy_* module, which runs when this function
' runs. Install and Uninstall are leaves with no child list. Every entry uses SyntaxID 5.
Option Compare Text
Option Strict On
Module Routing_IP_DNSProxy

    Public Function InitializeNetshRoutingIPDNSProxyData() As Form1.MyListviewItemsStruct
        Dim lvItems As New Form1.MyListviewItemsStruct
        '*****************************************************************************************
        '**                                                                                     **
        '**                       Main Listview Items                                           **
        '**                                                                                     **
        '*****************************************************************************************

        ReDim lvItems.Item(4)
        ' ReDim Item(4) gives indexes 0 through 4, so Count is 5.
        lvItems.Count = 5
        lvItems.ExtractDataOfSelectedItemOnly = True
        ' -1 is below every valid index 0 to 4, so no entry starts as the current one.
        lvItems.CurrentlySelectedItem = -1

        lvItems.Item(0).NameText = "Dump"
        lvItems.Item(0).Switch = "dump"
        lvItems.Item(0).SyntaxID = 5
        lvItems.Item(0).Index = 0
        lvItems.Item(0).ExecuteOnDBLClick = True
        ' Dump runs on double-click and still has a child list, built in Routing_IP_DNSProxy_Dump
        ' with an output-file entry and help.
        lvItems.Item(0).SubListviewItems = Routing_IP_DNSProxy_Dump.InitializeNetshRoutingIPDNSProxyDumpData()

        lvItems.Item(1).NameText = "Install"
        lvItems.Item(1).Switch = "install"
        lvItems.Item(1).SyntaxID = 5
        lvItems.Item(1).Index = 1
        lvItems.Item(1).ExecuteOnDBLClick = True
        ' Install and Uninstall are the two leaf entries; each sets ExecuteOnDBLClick and gets no
        ' SubListviewItems.
        lvItems.Item(1).IsLeaf = True

        lvItems.Item(2).NameText = "Set"
        lvItems.Item(2).Switch = "set"
        lvItems.Item(2).SyntaxID = 5
        lvItems.Item(2).Index = 2
        lvItems.Item(2).SubListviewItems = Routing_IP_DNSProxy_Set.InitializeNetshRoutingIPDNSProxySetData()

        lvItems.Item(3).NameText = "Show"
        lvItems.Item(3).Switch = "show"
        lvItems.Item(3).SyntaxID = 5
        lvItems.Item(3).Index = 3
        lvItems.Item(3).SubListviewItems = Routing_IP_DNSProxy_Show.InitializeNetshRoutingIPDNSProxyShowData()

        lvItems.Item(4).NameText = "Uninstall"
        lvItems.Item(4).Switch = "uninstall"
        lvItems.Item(4).SyntaxID = 5
        lvItems.Item(4).Index = 4
        lvItems.Item(4).ExecuteOnDBLClick = True
        lvItems.Item(4).IsLeaf = True

        Return lvItems
    End Function

End Module
