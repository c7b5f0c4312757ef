' Builds the top level of the command tree: 14 command roots from ARP to TraceRoute, each flagged
' IsCommandRoot with SyntaxID 1 and an Index equal to its slot. The function fills the
' module-level NetCommandsVirtualListviewTree_ in place rather than a local. Every root but Netsh
' gets its nested list from a builder called on the spot, so one call builds the whole tree,
' including the Net list and all its option lists. For Netsh, InitializeNetshData is called
' instead.
Option Compare Text



Module Netcommands_Declaration

    ''' <summary>
    ''' This is a shared module-level field. It holds whatever the last call of the function below
    ''' built.
    ''' </summary>
    Public NetCommandsVirtualListviewTree_ As Form1.MyListviewItemsStruct  'this is now a tree structure

    Public Function InitializeNetCommandsListvieTreE_Items() As Form1.MyListviewItemsStruct

        ' ReDim without Preserve replaces the array, so calling the function again discards the
        ' previous tree, including anything InitializeNetshData stored. That call must therefore
        ' come after this line.
        ReDim NetCommandsVirtualListviewTree_.Item(13)

        NetCommandsVirtualListviewTree_.Count = 14  'THIS MUST BE THE SAME AS THE ACTUAL NUMBER OF ITEMS ADDED BELOW

        NetCommandsVirtualListviewTree_.ExtractDataOfSelectedItemOnly = True 'THIS IS VERY IMPORTANT TO PREVENT MANY BLANK COMBOX CREATION WHEN MOVING THE SCROLL BAR

        ' -1 lies outside slots 0 to 13, so no root starts out selected.
        NetCommandsVirtualListviewTree_.CurrentlySelectedItem = -1


        '########################################################################################################
        'NetCommandsVirtualListviewTree_ ITEM DECLARATIONS GO HERE

        NetCommandsVirtualListviewTree_.Item(0).NameText = "ARP"
        ' Fields are written directly on the array elements; each slot's Index must equal its
        ' position, from 0 to 13.
        NetCommandsVirtualListviewTree_.Item(0).SyntaxID = 1
        NetCommandsVirtualListviewTree_.Item(0).Switch = "Arp"
        NetCommandsVirtualListviewTree_.Item(0).Index = 0
        NetCommandsVirtualListviewTree_.Item(0).IsCommandRoot = True
        NetCommandsVirtualListviewTree_.Item(0).SubListviewItems = ARP.InitializeARPData()


        NetCommandsVirtualListviewTree_.Item(1).NameText = "DNSCommand"
        NetCommandsVirtualListviewTree_.Item(1).SyntaxID = 1
        NetCommandsVirtualListviewTree_.Item(1).Switch = "Dnscmd"
        NetCommandsVirtualListviewTree_.Item(1).Index = 1
        NetCommandsVirtualListviewTree_.Item(1).IsCommandRoot = True
        NetCommandsVirtualListviewTree_.Item(1).SubListviewItems = DNSCMD.InitializeDNSCMDData()


        NetCommandsVirtualListviewTree_.Item(2).NameText = "GetMAC"
        NetCommandsVirtualListviewTree_.Item(2).SyntaxID = 1
        NetCommandsVirtualListviewTree_.Item(2).Switch = "Getmac"
        NetCommandsVirtualListviewTree_.Item(2).Index = 2
        ' GetMAC, IPConfig, NBTStatistics, NetDiagnostics and NetStatistics are the roots flagged
        ' ExecuteOnDBLClick.
        NetCommandsVirtualListviewTree_.Item(2).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTree_.Item(2).IsCommandRoot = True
        NetCommandsVirtualListviewTree_.Item(2).SubListviewItems = GetMAC.InitializeGetMACData()


        NetCommandsVirtualListviewTree_.Item(3).NameText = "IPConfig"
        NetCommandsVirtualListviewTree_.Item(3).SyntaxID = 1
        NetCommandsVirtualListviewTree_.Item(3).Switch = "Ipconfig"
        NetCommandsVirtualListviewTree_.Item(3).Index = 3
        NetCommandsVirtualListviewTree_.Item(3).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTree_.Item(3).IsCommandRoot = True
        NetCommandsVirtualListviewTree_.Item(3).SubListviewItems = IPConfig.InitializeIPConfigData()


        NetCommandsVirtualListviewTree_.Item(4).NameText = "NBTStatistics"
        NetCommandsVirtualListviewTree_.Item(4).SyntaxID = 1
        NetCommandsVirtualListviewTree_.Item(4).Switch = "Nbtstat"
        NetCommandsVirtualListviewTree_.Item(4).Index = 4
        NetCommandsVirtualListviewTree_.Item(4).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTree_.Item(4).IsCommandRoot = True
        NetCommandsVirtualListviewTree_.Item(4).SubListviewItems = NBTStatistics.InitializeNBTStatisticsData()


        NetCommandsVirtualListviewTree_.Item(5).NameText = "Net"
        NetCommandsVirtualListviewTree_.Item(5).SyntaxID = 1
        NetCommandsVirtualListviewTree_.Item(5).Switch = "Net"
        NetCommandsVirtualListviewTree_.Item(5).Index = 5
        NetCommandsVirtualListviewTree_.Item(5).IsCommandRoot = True
        ' InitializeNetData runs all 21 Net subcommand builders, so this single line builds every
        ' Net option list. The user list inside it is cached after its first build.
        NetCommandsVirtualListviewTree_.Item(5).SubListviewItems = Net.InitializeNetData()


        NetCommandsVirtualListviewTree_.Item(6).NameText = "NetDiagnostics"
        NetCommandsVirtualListviewTree_.Item(6).SyntaxID = 1
        NetCommandsVirtualListviewTree_.Item(6).Switch = "Netdiag"
        NetCommandsVirtualListviewTree_.Item(6).Index = 6
        NetCommandsVirtualListviewTree_.Item(6).IsCommandRoot = True
        NetCommandsVirtualListviewTree_.Item(6).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTree_.Item(6).SubListviewItems = NetDiagnostics.InitializeNetDiagnosticsData()


        NetCommandsVirtualListviewTree_.Item(7).NameText = "Netsh"
        NetCommandsVirtualListviewTree_.Item(7).SyntaxID = 1
        NetCommandsVirtualListviewTree_.Item(7).Switch = "Netsh"
        NetCommandsVirtualListviewTree_.Item(7).IsCommandRoot = True
        NetCommandsVirtualListviewTree_.Item(7).Index = 7
        ' Slot 7 gets no SubListviewItems assignment in this function. This call has to stay after
        ' the ReDim above, or its result would be thrown away.
        InitializeNetshData() 'InitializeNetshData() ADDS THE NetCommandsVirtualListviewTree_.Item( .SubListviewItems TO
        'THE NetCommandsVirtualListviewTree_.Item(7)


        NetCommandsVirtualListviewTree_.Item(8).NameText = "NetStatistics"
        NetCommandsVirtualListviewTree_.Item(8).SyntaxID = 1
        NetCommandsVirtualListviewTree_.Item(8).Switch = "Netstat"
        NetCommandsVirtualListviewTree_.Item(8).Index = 8
        NetCommandsVirtualListviewTree_.Item(8).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTree_.Item(8).IsCommandRoot = True
        NetCommandsVirtualListviewTree_.Item(8).SubListviewItems = NetStatistics.InitializeNetStatsData()


        NetCommandsVirtualListviewTree_.Item(9).NameText = "NSLookup"
        NetCommandsVirtualListviewTree_.Item(9).SyntaxID = 1
        NetCommandsVirtualListviewTree_.Item(9).Index = 9
        NetCommandsVirtualListviewTree_.Item(9).IsCommandRoot = True
        NetCommandsVirtualListviewTree_.Item(9).SubListviewItems = NSLookup.InitializeNSLookupData()


        NetCommandsVirtualListviewTree_.Item(10).NameText = "Ping"
        NetCommandsVirtualListviewTree_.Item(10).SyntaxID = 1
        NetCommandsVirtualListviewTree_.Item(10).Switch = "Ping"
        NetCommandsVirtualListviewTree_.Item(10).Index = 10
        NetCommandsVirtualListviewTree_.Item(10).IsCommandRoot = True
        NetCommandsVirtualListviewTree_.Item(10).SubListviewItems = Ping.InitializePingData()


        NetCommandsVirtualListviewTree_.Item(11).NameText = "PathPing"
        NetCommandsVirtualListviewTree_.Item(11).SyntaxID = 1
        NetCommandsVirtualListviewTree_.Item(11).Switch = "Pathping"
        NetCommandsVirtualListviewTree_.Item(11).Index = 11
        NetCommandsVirtualListviewTree_.Item(11).IsCommandRoot = True
        NetCommandsVirtualListviewTree_.Item(11).SubListviewItems = PathPing.InitializePathPingData()


        NetCommandsVirtualListviewTree_.Item(12).NameText = "Route"
        NetCommandsVirtualListviewTree_.Item(12).SyntaxID = 1
        NetCommandsVirtualListviewTree_.Item(12).Switch = "Route"
        NetCommandsVirtualListviewTree_.Item(12).Index = 12
        NetCommandsVirtualListviewTree_.Item(12).IsCommandRoot = True
        NetCommandsVirtualListviewTree_.Item(12).SubListviewItems = Route.InitializeRouteData()


        NetCommandsVirtualListviewTree_.Item(13).NameText = "TraceRoute"
        NetCommandsVirtualListviewTree_.Item(13).SyntaxID = 1
        NetCommandsVirtualListviewTree_.Item(13).Switch = "Tracert"
        NetCommandsVirtualListviewTree_.Item(13).Index = 13
        NetCommandsVirtualListviewTree_.Item(13).IsCommandRoot = True
        ' TraceRoute fills slot 13, the last of the 14 allocated, which matches the Count set
        ' above.
        NetCommandsVirtualListviewTree_.Item(13).SubListviewItems = TraceRoute.InitializeTraceRouteData()


        'END OF NET KEYWORD COMMANDS VIRTUALLISTVIEW TREE CREATION

        '################################################################################################################################

    End Function


End Module
