' Builds the IPX Set level with five entries (Filter, Global, Interface, StaticRoute and
' StaticService), each pointing to the parameter list built by its own module. All of the child
' lists are created as soon as this function runs.
Option Strict On
Option Explicit On 

Module Routing_IPX_Set

''' <summary>
''' InitializeNetshRoutingIPXSetData
''' </summary>
Public Function InitializeNetshRoutingIPXSetData() As Form1.MyListviewItemsStruct

    With InitializeNetshRoutingIPXSetData
        ' Slots 0 to 4 from ReDim match Count = 5; every item here shares SyntaxID 5, while their
        ' child parameter lists start numbering at 7.
        ReDim .Item(4)
        .Count = 5
        .ExtractDataOfSelectedItemOnly = True
        .CurrentlySelectedItem = -1
        .Item(0).NameText = "Filter"
        .Item(0).Switch = "filter"
        .Item(0).SyntaxID = 5
        .Item(0).Index = 0
        .Item(0).SubListviewItems = Routing_IPX_Set_Filter.InitializeNetshRoutingIPXSetFilterData()
        .Item(1).NameText = "Global"
        .Item(1).Switch = "global"
        .Item(1).SyntaxID = 5
        .Item(1).Index = 1
        ' Global is the only entry at this level flagged ExecuteOnDBLClick.
        .Item(1).ExecuteOnDBLClick = True
        .Item(1).SubListviewItems = Routing_IPX_Set_Global.InitializeNetshRoutingIPXSetGlobalData()
        .Item(2).NameText = "Interface"
        .Item(2).Switch = "interface"
        .Item(2).SyntaxID = 5
        .Item(2).Index = 2
        .Item(2).SubListviewItems = Routing_IPX_Set_Interface.InitializeNetshRoutingIPXSetInterfaceData()
        .Item(3).NameText = "StaticRoute"
        .Item(3).Switch = "staticroute"
        .Item(3).SyntaxID = 5
        .Item(3).Index = 3
        .Item(3).SubListviewItems = Routing_IPX_Set_StaticRoute.InitializeNetshRoutingIPXSetStaticRouteData()
        .Item(4).NameText = "StaticService"
        .Item(4).Switch = "staticservice"
        .Item(4).SyntaxID = 5
        .Item(4).Index = 4
        .Item(4).SubListviewItems = Routing_IPX_Set_StaticService.InitializeNetshRoutingIPXSetStaticServiceData()
    End With

End Function

End Module
