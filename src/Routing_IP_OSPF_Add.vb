Option Compare Text

Imports Microsoft.Win32
Imports System
Imports System.Reflection

Module Routing_IP_OSPF_Add
    ''' <summary>
    ''' Builds the seven-entry OSPF Add menu. Each entry opens its own field list, built by the
    ''' module named beside it.
    ''' </summary>
    Public Function InitializeNetshRoutingIPOSPFAddData() As Form1.MyListviewItemsStruct
        With InitializeNetshRoutingIPOSPFAddData

            ' Upper bound 6 gives seven slots, which must equal Count below. Adding an entry means
            ' raising both.
            .Item = New Form1.MyListviewItemStruct(6) {}

            .Count = 7

            .ExtractDataOfSelectedItemOnly = True

            ' -1 lies outside the valid range 0..6, so no entry starts selected.
            .CurrentlySelectedItem = -1

            .ParentName = "Netsh Routing IP OSPF Add"


            .Item(0).NameText = "Area"
            .Item(0).Switch = "area"
            ' Every entry at this level shares SyntaxID 6.
            .Item(0).SyntaxID = 6
            ' Index equals the array position for every entry here.
            .Item(0).Index = 0

            ' The whole sub-tree is built now, each time this function is called.
            .Item(0).SubListviewItems = Routing_IP_OSPF_Add_Area.InitializeNetshRoutingIPOSPFAddAreaData() 'Go to the sub items of this menu


            .Item(1).NameText = "Interface"
            .Item(1).Switch = "interface"
            .Item(1).SyntaxID = 6
            .Item(1).Index = 1

            .Item(1).SubListviewItems = Routing_IP_OSPF_Add_Interface.InitializeNetshRoutingIPOSPFAddInterfaceData() 'Go to the sub items of this menu


            .Item(2).NameText = "Neighbor"
            .Item(2).Switch = "neighbor"
            .Item(2).SyntaxID = 6
            .Item(2).Index = 2

            .Item(2).SubListviewItems = Routing_IP_OSPF_Add_Neighbor.InitializeNetshRoutingIPOSPFAddNeighborData() 'Go to the sub items of this menu


            .Item(3).NameText = "ProtocolFilter"
            .Item(3).Switch = "protofilter"
            .Item(3).SyntaxID = 6
            .Item(3).Index = 3

            .Item(3).SubListviewItems = Routing_IP_OSPF_Add_ProtoFilter.InitializeNetshRoutingIPOSPFAddProtoFilterData() 'Go to the sub items of this menu


            .Item(4).NameText = "Range"
            .Item(4).Switch = "range"
            .Item(4).SyntaxID = 6
            .Item(4).Index = 4

            .Item(4).SubListviewItems = Routing_IP_OSPF_Add_Range.InitializeNetshRoutingIPOSPFAddRangeData() 'Go to the sub items of this menu


            .Item(5).NameText = "RouteFilter"
            .Item(5).Switch = "routefilter"
            .Item(5).SyntaxID = 6
            .Item(5).Index = 5

            .Item(5).SubListviewItems = Routing_IP_OSPF_Add_RouteFilter.InitializeNetshRoutingIPOSPFAddRouteFilterData() 'Go to the sub items of this menu


            .Item(6).NameText = "VirtInterface"
            .Item(6).Switch = "virtif"
            .Item(6).SyntaxID = 6
            .Item(6).Index = 6

            .Item(6).SubListviewItems = Routing_IP_OSPF_Add_VirtInterface.InitializeNetshRoutingIPOSPFAddVirtInterfaceData() 'Go to the sub items of this menu

        End With
    End Function
End Module
