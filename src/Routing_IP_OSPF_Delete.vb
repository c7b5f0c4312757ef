' Builds the seven-entry first level of the OSPF delete command tree. Each entry pairs a display
' name with the keyword stored as its switch, and gets its child list by calling the matching
' builder module. One call here therefore runs all seven child builders and returns the whole tree
' at once. Entries are filled at fixed positions 0 through 6, and their slot order is the order of
' the list.
Option Compare Text
Option Explicit On

Imports CommandXpress.CommandMode

Module Routing_IP_OSPF_Delete

    Public Function InitializeNetshRoutingIPOSPFDeleteData() _
    As MyListviewItemsStruct

        ' Starting from Nothing leaves every field not assigned below, such as IsEndOfBranch, at
        ' its default value.
        InitializeNetshRoutingIPOSPFDeleteData = Nothing

        With InitializeNetshRoutingIPOSPFDeleteData

            ' ReDim with upper bound 6 yields slots 0 to 6, which is seven entries and matches
            ' Count; adding an entry means raising both numbers.
            ReDim .Item(6)

            .Count = 7

            .ExtractDataOfSelectedItemOnly = True

            ' -1 lies outside the 0-based item range, so no entry starts selected.
            .CurrentlySelectedItem = -1

            .ParentName = _
                                            "Netsh Routing IP OSPF Delete"


            .Item(0).NameText = "Area"

            .Item(0).Switch = "area"

            ' All seven entries use the same first syntax ID, while each child builder numbers its
            ' own fields from the second one up.
            .Item(0).SyntaxID = FIRST_PARAMETER_SYNTAX_ID

            .Item(0).Index = 0

            .Item(0).SubListviewItems = _
            Routing_IP_OSPF_Delete_Area. _
            InitializeNetshRoutingIPOSPFDeleteAreaData


            .Item(1).NameText = "Interface"

            .Item(1).Switch = "interface"

            .Item(1).SyntaxID = FIRST_PARAMETER_SYNTAX_ID

            .Item(1).Index = 1

            .Item(1).SubListviewItems = _
            Routing_IP_OSPF_Delete_Interface. _
            InitializeNetshRoutingIPOSPFDeleteInterfaceData


            .Item(2).NameText = "Neighbor"

            .Item(2).Switch = "neighbor"

            .Item(2).SyntaxID = FIRST_PARAMETER_SYNTAX_ID

            .Item(2).Index = 2

            .Item(2).SubListviewItems = _
            Routing_IP_OSPF_Delete_Neighbor. _
            InitializeNetshRoutingIPOSPFDeleteNeighborData


            .Item(3).NameText = "ProtocolFilter"

            .Item(3).Switch = "protofilter"

            .Item(3).SyntaxID = FIRST_PARAMETER_SYNTAX_ID

            .Item(3).Index = 3

            .Item(3).SubListviewItems = _
            Routing_IP_OSPF_Delete_ProtoFilter. _
            InitializeNetshRoutingIPOSPFDeleteProtoFilterData


            .Item(4).NameText = "Range"

            .Item(4).Switch = "range"

            .Item(4).SyntaxID = FIRST_PARAMETER_SYNTAX_ID

            .Item(4).Index = 4

            .Item(4).SubListviewItems = _
            Routing_IP_OSPF_Delete_Range. _
            InitializeNetshRoutingIPOSPFDeleteRangeData


            .Item(5).NameText = "RouteFilter"

            .Item(5).Switch = "routefilter"

            .Item(5).SyntaxID = FIRST_PARAMETER_SYNTAX_ID

            .Item(5).Index = 5

            .Item(5).SubListviewItems = _
            Routing_IP_OSPF_Delete_RouteFilter. _
            InitializeNetshRoutingIPOSPFDeleteRouteFilterData


            .Item(6).NameText = "VirtInterface"

            .Item(6).Switch = "virtif"

            .Item(6).SyntaxID = FIRST_PARAMETER_SYNTAX_ID

            .Item(6).Index = 6

            .Item(6).SubListviewItems = _
            Routing_IP_OSPF_Delete_VirtInterface. _
            InitializeNetshRoutingIPOSPFDeleteVirtInterfaceData

        End With


    End Function

End Module
