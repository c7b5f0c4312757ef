Option Compare Text
Option Strict On
''' <summary>
''' Fills a fixed five-slot item list for the Show subcommands under DHCP relay, pairing each
''' display name with the word written on the command line and a nested item list. Each nested list
''' is built at once by calling another module's initializer, so building this level also builds the
''' whole subtree below it. The caller gets the finished structure back by value, with nothing
''' selected yet.
''' </summary>
Module Routing_IP_DHCPRelay_Show
    ''' <summary>
    ''' Builds the Show level under DHCP relay. All five entries share SyntaxID 6, one level below
    ''' the SyntaxID 5 commands that lead here.
    ''' </summary>
    Public Function InitializeNetshRoutingIPDHCPRelayShowData() As Form1.MyListviewItemsStruct
        Dim lvItems As New Form1.MyListviewItemsStruct
        '*****************************************************************************************
        '**                                                                                     **
        '**                       main listview items                                           **
        '**                                                                                     **
        '*****************************************************************************************

        ReDim lvItems.Item(4)
        ' ReDim Item(4) gives 5 slots, so Count is 5.
        lvItems.Count = 5
        lvItems.ExtractDataOfSelectedItemOnly = True
        ' The value -1 lies outside the valid indexes 0 to 4, so the list starts with no entry
        ' chosen.
        lvItems.CurrentlySelectedItem = -1
        lvItems.ParentName = "Netsh Routing IP Relay Show"
        lvItems.Item(0).NameText = "Global"
        lvItems.Item(0).Switch = "global"
        lvItems.Item(0).SyntaxID = 6
        ' Index repeats the array slot, 0 through 4 here, so it must be kept in step if entries
        ' are reordered or inserted.
        lvItems.Item(0).Index = 0
        lvItems.Item(0).ExecuteOnDBLClick = True
        lvItems.Item(0).IsLeaf = True
        ' This call runs as soon as this level is built, not when the entry is opened.
        lvItems.Item(0).SubListviewItems = Routing_IP_DHCPRelay_Show_Global.InitializeNetshRoutingIPDHCPRelayShowGlobalData()

        ' Unlike the other four entries, Interface never sets ExecuteOnDBLClick or IsLeaf, so both
        ' stay at the structure's defaults.
        lvItems.Item(1).NameText = "Interface"
        lvItems.Item(1).Switch = "interface"
        lvItems.Item(1).SyntaxID = 6
        lvItems.Item(1).Index = 1
        lvItems.Item(1).SubListviewItems = Routing_IP_DHCPRelay_Show_Interface.InitializeNetshRoutingIPDHCPRelayShowInterfaceData()

        lvItems.Item(2).NameText = "InterfaceConfig"
        ' The emitted word differs from the display name: InterfaceConfig becomes "ifconfig", as
        ' "ifbinding" and "ifstats" do below.
        lvItems.Item(2).Switch = "ifconfig"
        lvItems.Item(2).SyntaxID = 6
        lvItems.Item(2).Index = 2
        lvItems.Item(2).ExecuteOnDBLClick = True
        lvItems.Item(2).IsLeaf = True
        lvItems.Item(2).SubListviewItems = Routing_IP_DHCPRelay_Show_InterfaceConfig.InitializeNetshRoutingIPDHCPRelayShowInterfaceConfigData()

        ' Display names are written with capitals while Switch values are lowercase, and Option
        ' Compare Text makes string comparisons in this module ignore that case difference.
        lvItems.Item(3).NameText = "InterfaceBinding"
        lvItems.Item(3).Switch = "ifbinding"
        lvItems.Item(3).SyntaxID = 6
        lvItems.Item(3).Index = 3
        lvItems.Item(3).ExecuteOnDBLClick = True
        lvItems.Item(3).IsLeaf = True
        lvItems.Item(3).SubListviewItems = Routing_IP_DHCPRelay_Show_InterfaceBinding.InitializeNetshRoutingIPDHCPRelayShowInterfaceBindingData()

        lvItems.Item(4).NameText = "InterfaceStats"
        lvItems.Item(4).Switch = "ifstats"
        lvItems.Item(4).SyntaxID = 6
        lvItems.Item(4).Index = 4
        lvItems.Item(4).ExecuteOnDBLClick = True
        lvItems.Item(4).IsLeaf = True
        ' The last slot filled is Item(4), the upper bound set by the ReDim, so adding a sixth
        ' entry needs both the ReDim and Count raised.
        lvItems.Item(4).SubListviewItems = Routing_IP_DHCPRelay_Show_InterfaceStats.InitializeNetshRoutingIPDHCPRelayShowInterfaceStatsData()

        Return lvItems
    End Function
End Module
