' Builds the ten-entry list under "Netsh Routing IP OSPF Show", one entry for each kind of OSPF
' information, all tagged with SyntaxID 6. Every entry except Interface is flagged both for
' double-click execution and as a leaf. Five entries (AreaStatistics, Interface, LSDB, Neighbor
' and VirtInterfaceStats) also get a child list from their own module's initializer. Four of those
' therefore carry the leaf flag and a parameter list at the same time, while Interface relies on
' its child list alone. Each child initializer runs while this list is being built.
Option Compare Text
Option Explicit On 

Imports CommandXpress.Form1

Module Routing_IP_OSPF_Show

    Public Function InitializeNetshRoutingIPOSPFShowData() As MyListviewItemsStruct

        Dim CurrentListviewItems As MyListviewItemsStruct
        ' Ten slots, indices 0 to 9, matching Count; every Item(n) below must stay inside that
        ' range, or the assignment fails at run time.
        ReDim CurrentListviewItems.Item(10 - 1)
        CurrentListviewItems.Count = 10
        ' True at this menu level, whereas the parameter forms beneath set it to False and mark
        ' themselves as the end of a branch.
        CurrentListviewItems.ExtractDataOfSelectedItemOnly = True
        CurrentListviewItems.CurrentlySelectedItem = -1
        CurrentListviewItems.ParentName = "Netsh Routing IP OSPF Show"


        CurrentListviewItems.Item(0).NameText = "Area"
        CurrentListviewItems.Item(0).Switch = "area"
        CurrentListviewItems.Item(0).SyntaxID = 6
        CurrentListviewItems.Item(0).Index = 0

        CurrentListviewItems.Item(0).ExecuteOnDBLClick = True
        CurrentListviewItems.Item(0).IsLeaf = True

        CurrentListviewItems.Item(1).NameText = "AreaStatistics"
        ' The switch need not match the label: AreaStatistics maps to the token areastats, and
        ' further down VirtInterface maps to virtif and ProtocolFilter to protofilter.
        CurrentListviewItems.Item(1).Switch = "areastats"
        CurrentListviewItems.Item(1).SyntaxID = 6
        CurrentListviewItems.Item(1).Index = 1

        CurrentListviewItems.Item(1).ExecuteOnDBLClick = True
        CurrentListviewItems.Item(1).IsLeaf = True

        CurrentListviewItems.Item(1).SubListviewItems = Routing_IP_OSPF_Show_AreaStatistics.InitializeNetshRoutingIPOSPFShowAreaStatisticsData

        CurrentListviewItems.Item(2).NameText = "Global"
        CurrentListviewItems.Item(2).Switch = "global"
        CurrentListviewItems.Item(2).SyntaxID = 6
        CurrentListviewItems.Item(2).Index = 2

        CurrentListviewItems.Item(2).ExecuteOnDBLClick = True
        CurrentListviewItems.Item(2).IsLeaf = True

        CurrentListviewItems.Item(3).NameText = "Interface"
        CurrentListviewItems.Item(3).Switch = "interface"
        CurrentListviewItems.Item(3).SyntaxID = 6
        CurrentListviewItems.Item(3).Index = 3

        ' Interface is the only entry here without the double-click and leaf flags, so its child
        ' list is its only way further down.
        CurrentListviewItems.Item(3).SubListviewItems = Routing_IP_OSPF_Show_Interface.InitializeNetshRoutingIPOSPFShowInterfaceData

        CurrentListviewItems.Item(4).NameText = "LSDB"
        CurrentListviewItems.Item(4).Switch = "lsdb"
        CurrentListviewItems.Item(4).SyntaxID = 6
        CurrentListviewItems.Item(4).Index = 4

        CurrentListviewItems.Item(4).ExecuteOnDBLClick = True
        CurrentListviewItems.Item(4).IsLeaf = True

        CurrentListviewItems.Item(4).SubListviewItems = Routing_IP_OSPF_Show_LSDB.InitializeNetshRoutingIPOSPFShowLSDBData

        CurrentListviewItems.Item(5).NameText = "Neighbor"
        CurrentListviewItems.Item(5).Switch = "neighbor"
        CurrentListviewItems.Item(5).SyntaxID = 6
        CurrentListviewItems.Item(5).Index = 5

        CurrentListviewItems.Item(5).ExecuteOnDBLClick = True
        CurrentListviewItems.Item(5).IsLeaf = True

        CurrentListviewItems.Item(5).SubListviewItems = Routing_IP_OSPF_Show_Neighbor.InitializeNetshRoutingIPOSPFShowNeighborData

        CurrentListviewItems.Item(6).NameText = "ProtocolFilter"
        CurrentListviewItems.Item(6).Switch = "protofilter"
        CurrentListviewItems.Item(6).SyntaxID = 6
        CurrentListviewItems.Item(6).Index = 6

        CurrentListviewItems.Item(6).ExecuteOnDBLClick = True
        CurrentListviewItems.Item(6).IsLeaf = True

        CurrentListviewItems.Item(7).NameText = "RouteFilter"
        CurrentListviewItems.Item(7).Switch = "routefilter"
        CurrentListviewItems.Item(7).SyntaxID = 6
        CurrentListviewItems.Item(7).Index = 7

        CurrentListviewItems.Item(7).ExecuteOnDBLClick = True
        CurrentListviewItems.Item(7).IsLeaf = True

        CurrentListviewItems.Item(8).NameText = "VirtInterface"
        CurrentListviewItems.Item(8).Switch = "virtif"
        CurrentListviewItems.Item(8).SyntaxID = 6
        CurrentListviewItems.Item(8).Index = 8

        CurrentListviewItems.Item(8).ExecuteOnDBLClick = True
        CurrentListviewItems.Item(8).IsLeaf = True

        CurrentListviewItems.Item(9).NameText = "VirtInterfaceStats"
        CurrentListviewItems.Item(9).Switch = "virtifstats"
        CurrentListviewItems.Item(9).SyntaxID = 6
        CurrentListviewItems.Item(9).Index = 9

        CurrentListviewItems.Item(9).ExecuteOnDBLClick = True
        CurrentListviewItems.Item(9).IsLeaf = True

        ' This child list is the three-item form built in the VirtInterfaceStats module: index,
        ' refresh rate and help.
        CurrentListviewItems.Item(9).SubListviewItems = Routing_IP_OSPF_Show_VirtInterfaceStats.InitializeNetshRoutingIPOSPFShowVirtInterfaceStatsData

        Return CurrentListviewItems

    End Function


End Module
