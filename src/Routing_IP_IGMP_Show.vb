' Builds the menu level for the IGMP "show" command under routing ip as one structure of seven
' entries, each pairing a display name with the switch text for that subcommand. Every entry uses
' syntax 6. Global has no lower level. Each of the other six gets its lower level by calling
' another module's initializer while this function runs, so the full show subtree exists once this
' returns.
Option Compare Text

Module Routing_IP_IGMP_Show

'=================================
'=====      netsh routing IP IGMP show data
'--------------------------------------------------------------------------------------------------------------
'<NETSH>routing <ROUTING>ip <IP>igmp <SHOW>show
'[ all parent level details go here ]
'show global
'show IFStatistics
'show (interface if name given)
'
'   show grouptable [index= or Interface=][rr='s] | global | IFStatistics 
'--------------------------------------------------------------------------------------------------------------
    Public Function InitializeNetshRoutingIPIGMPShowData() As Form1.MyListviewItemsStruct
        Dim myListviewItemsStructure As Form1.MyListviewItemsStruct
        '<NETSH>routing <ROUTING>ip <IP>igmp <SHOW>show
        myListviewItemsStructure.Item = New Form1.MyListviewItemStruct(6) {}    ' array of myListviewItemStruct...
        ' Count must match the array length: bound 6 gives slots 0 to 6, so adding an item means
        ' raising both.
        myListviewItemsStructure.Count = 7
        myListviewItemsStructure.ExtractDataOfSelectedItemOnly = True
        ' -1 lies outside the valid slots 0 to 6, so no entry starts selected.
        myListviewItemsStructure.CurrentlySelectedItem = -1
        myListviewItemsStructure.ParentName = "Netsh Routing IP IGMP Show"
        '-------------item 0--------------------------
        myListviewItemsStructure.Item(0).NameText = "Global"
        myListviewItemsStructure.Item(0).Switch = "global"
        myListviewItemsStructure.Item(0).SyntaxID = 6
        ' Each Index repeats the item's own array slot; keep the two equal when reordering
        ' entries.
        myListviewItemsStructure.Item(0).Index = 0
        ' Global has no SubListviewItems, so it is marked as a leaf that runs on double-click
        ' instead.
        myListviewItemsStructure.Item(0).ExecuteOnDBLClick = True 'no subitem. This item is selected by double clicking it
        myListviewItemsStructure.Item(0).IsLeaf = True 'this is an end of branch item
        '-------------item 1 --------------------------
        myListviewItemsStructure.Item(1).NameText = "GroupTable"
        myListviewItemsStructure.Item(1).Switch = "grouptable"
        myListviewItemsStructure.Item(1).SyntaxID = 6
        myListviewItemsStructure.Item(1).Index = 1
        ' The child level is built right here by calling the grouptable module, not when the item
        ' is first opened.
        myListviewItemsStructure.Item(1).SubListviewItems = Routing_IP_IGMP_Show_GroupTable.InitializeNetshRoutingIPIGMPShowGroupTableData
        '-------------item 2 --------------------------
        myListviewItemsStructure.Item(2).NameText = "IFStatistics"
        ' The switch "ifstats" differs from the display name "IFStatistics"; the two strings are
        ' set separately and need not match.
        myListviewItemsStructure.Item(2).Switch = "ifstats"
        myListviewItemsStructure.Item(2).SyntaxID = 6
        myListviewItemsStructure.Item(2).Index = 2
        myListviewItemsStructure.Item(2).SubListviewItems = Routing_IP_IGMP_Show_IFStatistics.InitializeNetshRoutingIPIGMPShowIFStatisticsData
        '-------------item 3 --------------------------
        myListviewItemsStructure.Item(3).NameText = "IFTable"
        myListviewItemsStructure.Item(3).Switch = "iftable"
        myListviewItemsStructure.Item(3).SyntaxID = 6
        myListviewItemsStructure.Item(3).Index = 3
        myListviewItemsStructure.Item(3).SubListviewItems = Routing_IP_IGMP_Show_IFTable.InitializeNetshRoutingIPIGMPShowIFTableData
        '-------------item 4 --------------------------
        myListviewItemsStructure.Item(4).NameText = "Interface"
        myListviewItemsStructure.Item(4).Switch = "interface"
        myListviewItemsStructure.Item(4).SyntaxID = 6
        myListviewItemsStructure.Item(4).Index = 4
        ' The interface child level takes only a required name= value plus help, unlike the table
        ' levels that also take rr=.
        myListviewItemsStructure.Item(4).SubListviewItems = Routing_IP_IGMP_Show_Interface.InitializeNetshRoutingIPIGMPShowInterfaceData
        '-------------item 5 --------------------------
        myListviewItemsStructure.Item(5).NameText = "ProxyGroupTable"
        myListviewItemsStructure.Item(5).Switch = "proxygrouptable"
        myListviewItemsStructure.Item(5).SyntaxID = 6
        myListviewItemsStructure.Item(5).Index = 5
        myListviewItemsStructure.Item(5).SubListviewItems = Routing_IP_IGMP_Show_ProxyGroupTable.InitializeNetshRoutingIPIGMPShowProxyGroupTableData
        '-------------item 6 --------------------------
        myListviewItemsStructure.Item(6).NameText = "RASGroupTable"
        myListviewItemsStructure.Item(6).Switch = "rasgrouptable"
        myListviewItemsStructure.Item(6).SyntaxID = 6
        myListviewItemsStructure.Item(6).Index = 6
        myListviewItemsStructure.Item(6).SubListviewItems = Routing_IP_IGMP_Show_RASGroupTable.InitializeNetshRoutingIPIGMPShowRASGroupTableData

        ' The caller receives the finished structure with every child level already filled in.
        Return (myListviewItemsStructure)     'that what the function returns  
    End Function
End Module
