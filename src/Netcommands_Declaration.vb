Option Compare Text



''' <summary>
''' Holds the top level of the command tree: one root entry per Windows networking tool, each owning
''' its own branch of sub-commands and switches.
''' </summary>
Module Netcommands_Declaration

    ''' <summary>
    ''' Shared by the whole program. InitializeNetCommandsListvieTreE_Items rebuilds it in place, so
    ''' every reader sees the new tree once that call finishes.
    ''' </summary>
    Public NetCommandsVirtualListviewTrEE_ As Form1.MyListviewItemsStruct  'this is now a tree structure

    ''' <summary>
    ''' Fills the shared tree with fourteen roots in display order. Each root's branch is built by
    ''' calling that command's own Initialize function.
    ''' </summary>
    Public Function InitializeNetCommandsListvieTreE_Items() As Form1.MyListviewItemsStruct

        ' ReDim without Preserve drops any earlier items, so a second call starts from an empty
        ' array instead of appending. ReDim .Item(13) gives slots 0 to 13, fourteen in all.
        ReDim NetCommandsVirtualListviewTrEE_.Item(13)

        NetCommandsVirtualListviewTrEE_.Count = 14  'THIS MUST BE THE SAME AS THE ACTUAL NUMBER OF ITEMS ADDED BELOW

        NetCommandsVirtualListviewTrEE_.ExtractDataOfSelectedItemOnly = True 'THIS IS VERY IMPORTANT TO PREVENT MANY BLANK COMBOX CREATION WHEN MOVING THE SCROLL BAR

        ' -1 lies outside the 0-based item range, so no root counts as selected until one is
        ' picked.
        NetCommandsVirtualListviewTrEE_.CurrentlySelectedItem = -1


        '########################################################################################################
        'NetCommandsVirtualListviewTrEE_ ITEM DECLARATIONS GO HERE

        NetCommandsVirtualListviewTrEE_.Item(0).NameText = "ARP"
        ' Every root uses SyntaxID 1; the sub-commands one level down use 2.
        NetCommandsVirtualListviewTrEE_.Item(0).SyntaxID = 1
        NetCommandsVirtualListviewTrEE_.Item(0).Switch = "Arp"
        ' Index repeats the array slot, so moving a root to another slot means changing both
        ' numbers together.
        NetCommandsVirtualListviewTrEE_.Item(0).Index = 0
        NetCommandsVirtualListviewTrEE_.Item(0).IsCommandRoot = True
        NetCommandsVirtualListviewTrEE_.Item(0).SubListviewItems = ARP.InitializeARPData()


        NetCommandsVirtualListviewTrEE_.Item(1).NameText = "DNSCommand"
        NetCommandsVirtualListviewTrEE_.Item(1).SyntaxID = 1
        NetCommandsVirtualListviewTrEE_.Item(1).Switch = "Dnscmd"
        NetCommandsVirtualListviewTrEE_.Item(1).Index = 1
        NetCommandsVirtualListviewTrEE_.Item(1).IsCommandRoot = True
        NetCommandsVirtualListviewTrEE_.Item(1).SubListviewItems = DNSCMD.InitializeDNSCMDData()


        NetCommandsVirtualListviewTrEE_.Item(2).NameText = "GetMAC"
        NetCommandsVirtualListviewTrEE_.Item(2).SyntaxID = 1
        NetCommandsVirtualListviewTrEE_.Item(2).Switch = "Getmac"
        NetCommandsVirtualListviewTrEE_.Item(2).Index = 2
        ' At root level only GetMAC, IPConfig, NBTStatistics, NetDiagnostics and NetStatistics set
        ' ExecuteOnDBLClick.
        NetCommandsVirtualListviewTrEE_.Item(2).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTrEE_.Item(2).IsCommandRoot = True
        NetCommandsVirtualListviewTrEE_.Item(2).SubListviewItems = GetMAC.InitializeGetMACData()


        NetCommandsVirtualListviewTrEE_.Item(3).NameText = "IPConfig"
        NetCommandsVirtualListviewTrEE_.Item(3).SyntaxID = 1
        NetCommandsVirtualListviewTrEE_.Item(3).Switch = "Ipconfig"
        NetCommandsVirtualListviewTrEE_.Item(3).Index = 3
        NetCommandsVirtualListviewTrEE_.Item(3).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTrEE_.Item(3).IsCommandRoot = True
        NetCommandsVirtualListviewTrEE_.Item(3).SubListviewItems = IPConfig.InitializeIPConfigData()


        NetCommandsVirtualListviewTrEE_.Item(4).NameText = "NBTStatistics"
        NetCommandsVirtualListviewTrEE_.Item(4).SyntaxID = 1
        NetCommandsVirtualListviewTrEE_.Item(4).Switch = "Nbtstat"
        NetCommandsVirtualListviewTrEE_.Item(4).Index = 4
        NetCommandsVirtualListviewTrEE_.Item(4).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTrEE_.Item(4).IsCommandRoot = True
        NetCommandsVirtualListviewTrEE_.Item(4).SubListviewItems = NBTStatistics.InitializeNBTStatisticsData()


        NetCommandsVirtualListviewTrEE_.Item(5).NameText = "Net"
        NetCommandsVirtualListviewTrEE_.Item(5).SyntaxID = 1
        NetCommandsVirtualListviewTrEE_.Item(5).Switch = "Net"
        NetCommandsVirtualListviewTrEE_.Item(5).Index = 5
        NetCommandsVirtualListviewTrEE_.Item(5).IsCommandRoot = True
        NetCommandsVirtualListviewTrEE_.Item(5).SubListviewItems = Net.InitializeNetData()


        NetCommandsVirtualListviewTrEE_.Item(6).NameText = "NetDiagnostics"
        NetCommandsVirtualListviewTrEE_.Item(6).SyntaxID = 1
        NetCommandsVirtualListviewTrEE_.Item(6).Switch = "Netdiag"
        NetCommandsVirtualListviewTrEE_.Item(6).Index = 6
        NetCommandsVirtualListviewTrEE_.Item(6).IsCommandRoot = True
        NetCommandsVirtualListviewTrEE_.Item(6).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTrEE_.Item(6).SubListviewItems = NetDiagnostics.InitializeNetDiagnosticsData()


        NetCommandsVirtualListviewTrEE_.Item(7).NameText = "Netsh"
        NetCommandsVirtualListviewTrEE_.Item(7).SyntaxID = 1
        NetCommandsVirtualListviewTrEE_.Item(7).Switch = "Netsh"
        NetCommandsVirtualListviewTrEE_.Item(7).IsCommandRoot = True
        NetCommandsVirtualListviewTrEE_.Item(7).Index = 7
        ' This call must stay after the ReDim above. It writes into Item(7), and a later ReDim
        ' would wipe what it stored.
        InitializeNetshData() 'InitializeNetshData() ADDS THE NetCommandsVirtualListviewTrEE_.Item( .SubListviewItems TO
        'THE NetCommandsVirtualListviewTrEE_.Item(7)


        NetCommandsVirtualListviewTrEE_.Item(8).NameText = "NetStatistics"
        NetCommandsVirtualListviewTrEE_.Item(8).SyntaxID = 1
        NetCommandsVirtualListviewTrEE_.Item(8).Switch = "Netstat"
        NetCommandsVirtualListviewTrEE_.Item(8).Index = 8
        NetCommandsVirtualListviewTrEE_.Item(8).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTrEE_.Item(8).IsCommandRoot = True
        NetCommandsVirtualListviewTrEE_.Item(8).SubListviewItems = NetStatistics.InitializeNetStatsData()


        NetCommandsVirtualListviewTrEE_.Item(9).NameText = "NSLookup"
        NetCommandsVirtualListviewTrEE_.Item(9).SyntaxID = 1
        NetCommandsVirtualListviewTrEE_.Item(9).Index = 9
        NetCommandsVirtualListviewTrEE_.Item(9).IsCommandRoot = True
        NetCommandsVirtualListviewTrEE_.Item(9).SubListviewItems = NSLookup.InitializeNSLookupData()


        NetCommandsVirtualListviewTrEE_.Item(10).NameText = "Ping"
        NetCommandsVirtualListviewTrEE_.Item(10).SyntaxID = 1
        NetCommandsVirtualListviewTrEE_.Item(10).Switch = "Ping"
        NetCommandsVirtualListviewTrEE_.Item(10).Index = 10
        NetCommandsVirtualListviewTrEE_.Item(10).IsCommandRoot = True
        NetCommandsVirtualListviewTrEE_.Item(10).SubListviewItems = Ping.InitializePingData()


        NetCommandsVirtualListviewTrEE_.Item(11).NameText = "PathPing"
        NetCommandsVirtualListviewTrEE_.Item(11).SyntaxID = 1
        NetCommandsVirtualListviewTrEE_.Item(11).Switch = "Pathping"
        NetCommandsVirtualListviewTrEE_.Item(11).Index = 11
        NetCommandsVirtualListviewTrEE_.Item(11).IsCommandRoot = True
        NetCommandsVirtualListviewTrEE_.Item(11).SubListviewItems = PathPing.InitializePathPingData()


        NetCommandsVirtualListviewTrEE_.Item(12).NameText = "Route"
        NetCommandsVirtualListviewTrEE_.Item(12).SyntaxID = 1
        NetCommandsVirtualListviewTrEE_.Item(12).Switch = "Route"
        NetCommandsVirtualListviewTrEE_.Item(12).Index = 12
        NetCommandsVirtualListviewTrEE_.Item(12).IsCommandRoot = True
        NetCommandsVirtualListviewTrEE_.Item(12).SubListviewItems = Route.InitializeRouteData()


        NetCommandsVirtualListviewTrEE_.Item(13).NameText = "TraceRoute"
        NetCommandsVirtualListviewTrEE_.Item(13).SyntaxID = 1
        NetCommandsVirtualListviewTrEE_.Item(13).Switch = "Tracert"
        NetCommandsVirtualListviewTrEE_.Item(13).Index = 13
        NetCommandsVirtualListviewTrEE_.Item(13).IsCommandRoot = True
        NetCommandsVirtualListviewTrEE_.Item(13).SubListviewItems = TraceRoute.InitializeTraceRouteData()


        'END OF NET KEYWORD COMMANDS VIRTUALLISTVIEW TREE CREATION

        '################################################################################################################################

    End Function


End Module
