' Builds the six-entry menu of OSPF "set" targets (area, global, interface, protocol filter, route
' filter, virtual interface) and links each entry to the item list that its own module builds.
' Every call rebuilds the whole subtree, because each child initializer runs here in turn.
Option Compare Text
Module Routing_IP_OSPF_Set

#Region "Netsh ROUTING IP OSPF Set"

    Public Function InitializeNetshRoutingIPOSPFSetData() As Form1.MyListviewItemsStruct

        Dim MyListviewItems As New Form1.MyListviewItemsStruct

        ' Upper bound 5 gives slots 0 to 5, matching Count = 6 below, so adding an entry means
        ' raising both.
        ReDim MyListviewItems.Item(5)

        With MyListviewItems
            .Count = 6
            ' True here, while every leaf list in these files sets it False and marks
            ' IsEndOfBranch, which this list leaves at its default.
            .ExtractDataOfSelectedItemOnly = True
            ' -1 lies below every valid slot index, 0 to 5.
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh Routing IP OSPF Set"
        End With

        With MyListviewItems.Item(0)
            .NameText = "Area"
            .Switch = "area"
            .SyntaxID = 6
            .Index = 0
            ' Each Index equals the entry's slot in Item; NameText holds the shown label and
            ' Switch holds the lower-case token, for example "ProtocolFilter" and "protofilter".
            .SubListviewItems = Routing_IP_OSPF_Set_Area.InitializeNetshRoutingIPOSPFSetAreaData
        End With

        With MyListviewItems.Item(1)
            .NameText = "Global"
            .Switch = "global"
            .SyntaxID = 6
            .Index = 1
            .SubListviewItems = Routing_IP_OSPF_Set_Global.InitializeNetshRoutingIPOSPFSetGlobalData
        End With

        With MyListviewItems.Item(2)
            .NameText = "Interface"
            .Switch = "interface"
            .SyntaxID = 6
            .Index = 2
            .SubListviewItems = Routing_IP_OSPF_Set_Interface.InitializeNetshRoutingIPOSPFSetInterfaceData
        End With

        With MyListviewItems.Item(3)
            .NameText = "ProtocolFilter"
            .Switch = "protofilter"
            .SyntaxID = 6
            .Index = 3
            .SubListviewItems = Routing_IP_OSPF_Set_ProtoFilter.InitializeNetshRoutingIPOSPFSetProtoFilterData
        End With

        With MyListviewItems.Item(4)
            .NameText = "RouteFilter"
            .Switch = "routefilter"
            .SyntaxID = 6
            .Index = 4
            .SubListviewItems = Routing_IP_OSPF_Set_RouteFilter.InitializeNetshRoutingIPOSPFSetRouteFilterData
        End With

        With MyListviewItems.Item(5)
            .NameText = "VirtInterface"
            .Switch = "virtif"
            .SyntaxID = 6
            .Index = 5
            .SubListviewItems = Routing_IP_OSPF_Set_VirtInterface.InitializeNetshRoutingIPOSPFSetVirtInterfaceData
        End With

        Return MyListviewItems
    End Function

#End Region

End Module
