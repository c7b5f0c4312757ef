' Builds the top-level list of 13 entries for the routing IP show branch and returns it to the
' caller. Each entry pairs a display name with a lowercase keyword in Switch. Each entry is either
' flagged IsLeaf or given a child list by calling another module's initializer, so one call here
' builds the whole subtree beneath it. All 13 entries share SyntaxID 5, and each entry's Index
' equals its array slot.
Option Compare Text
Option Explicit On
Option Strict On

Module Routing_IP_Show
    Public Function InitializeNetshRoutingIPShowData() As Form1.MyListviewItemsStruct
        Dim NetshRoutingIPShowData As New Form1.MyListviewItemsStruct
        With NetshRoutingIPShowData
            ' ReDim .Item(12) gives slots 0 through 12, which is why Count is 13. If an entry is
            ' added, both numbers have to move together, and the new entry's Index must match its
            ' slot.
            ReDim .Item(12)
            .Count = 13
            ' True here, while the MFE, MFEStatistics and PersistentRoutes lists built below set
            ' it False.
            .ExtractDataOfSelectedItemOnly = True 'Structure dependent setting
            ' -1 lies outside the range 0 to 12, so no entry counts as selected when the list is
            ' first returned.
            .CurrentlySelectedItem = -1
            With .Item(0)
                .NameText = "Boundary"
                .Switch = "boundary"
                .SyntaxID = 5
                .Index = 0
                .ExecuteOnDBLClick = True
                ' Entries flagged IsLeaf are given no SubListviewItems, and the other entries get
                ' a child list instead; no entry here sets both.
                .IsLeaf = True
            End With
            With .Item(1)
                .NameText = "BoundaryStats"
                .Switch = "boundarystats"
                .SyntaxID = 5
                .Index = 1
                .ExecuteOnDBLClick = True
                ' The child initializer runs right here, while this list is being filled, so any
                ' failure inside it surfaces from this function.
                .SubListviewItems = Routing_IP_Show_BoundaryStats.InitializeNetshRoutingIPShowBoundaryStatsData
            End With
            With .Item(2)
                .NameText = "Filter"
                .Switch = "filter"
                .SyntaxID = 5
                .Index = 2
                .ExecuteOnDBLClick = True
                .SubListviewItems = Routing_IP_Show_Filter.InitializeNetshRoutingIPShowFilterData
            End With
            With .Item(3)
                .NameText = "Interface"
                .Switch = "interface"
                .SyntaxID = 5
                .Index = 3
                .ExecuteOnDBLClick = True
                .SubListviewItems = Routing_IP_Show_Interface.InitializeNetshRoutingIPShowInterfaceData
            End With
            With .Item(4)
                .NameText = "LogLevel"
                .Switch = "loglevel"
                .SyntaxID = 5
                .Index = 4
                .ExecuteOnDBLClick = True
                .IsLeaf = True
            End With
            With .Item(5)
                ' MFE and MFEStatistics are the only entries that leave ExecuteOnDBLClick at its
                ' default instead of setting it True.
                .NameText = "MFE"
                .Switch = "mfe"
                .SyntaxID = 5
                .Index = 5
                .SubListviewItems = Routing_IP_Show_MFE.InitializeNetshRoutingIPShowMFEData
            End With
            With .Item(6)
                .NameText = "MFEStatistics"
                .Switch = "mfestats"
                .SyntaxID = 5
                .Index = 6
                .SubListviewItems = Routing_IP_Show_MFEStatistics.InitializeNetshRoutingIPShowMFEStatisticsData
            End With
            With .Item(7)
                .NameText = "PersistentRoutes"
                .Switch = "persistentroutes"
                .SyntaxID = 5
                .Index = 7
                .ExecuteOnDBLClick = True
                .SubListviewItems = Routing_IP_Show_PersistentRoutes.InitializeNetshRoutingIPShowPersistentRoutesData
            End With
            With .Item(8)
                .NameText = "PrefForProtocol"
                ' NameText and Switch need not match. This entry shows PrefForProtocol but stores
                ' the keyword preferenceforprotocol, and entry 12 shows MulticastScopes with the
                ' keyword scope.
                .Switch = "preferenceforprotocol"
                .SyntaxID = 5
                .Index = 8
                .ExecuteOnDBLClick = True
                .IsLeaf = True
            End With
            With .Item(9)
                .NameText = "Protocol"
                .Switch = "protocol"
                .SyntaxID = 5
                .Index = 9
                .ExecuteOnDBLClick = True
                .IsLeaf = True
            End With
            With .Item(10)
                .NameText = "RTMDestinations"
                .Switch = "rtmdestinations"
                .SyntaxID = 5
                .Index = 10
                .ExecuteOnDBLClick = True
                .SubListviewItems = Routing_IP_Show_RTMDestinations.InitializeNetshRoutingIPShowRTMDestinationsData
            End With
            With .Item(11)
                .NameText = "RTMRoutes"
                .Switch = "rtmroutes"
                .SyntaxID = 5
                .Index = 11
                .ExecuteOnDBLClick = True
                .SubListviewItems = Routing_IP_Show_RTMRoutes.InitializeNetshRoutingIPShowRTMRoutesData
            End With
            With .Item(12)
                .NameText = "MulticastScopes"
                .Switch = "scope"
                .SyntaxID = 5
                .Index = 12
                .ExecuteOnDBLClick = True
                .IsLeaf = True
            End With
        End With
        Return NetshRoutingIPShowData
    End Function
End Module
