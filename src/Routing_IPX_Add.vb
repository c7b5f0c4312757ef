' Builds the "Netsh Routing ipx add" menu level with four entries, each carrying SyntaxID 5 and a
' child level filled by calling the matching initializer. It uses the same layout as the IP menu
' level: ExtractDataOfSelectedItemOnly is True, the selection starts at -1, and Index equals the
' array slot.
Option Compare Text
Imports CommandXpress.Form1

Module Routing_IPX_Add

    Public Function InitializeNetshRoutingIPXAddData() As MyListviewItemsStruct
        ' The bound 3 gives four slots, which matches Count = 4 and the Index values 0 to 3.
        InitializeNetshRoutingIPXAddData.Item = New MyListviewItemStruct(3) {}
        InitializeNetshRoutingIPXAddData.Count = 4
        InitializeNetshRoutingIPXAddData.ExtractDataOfSelectedItemOnly = True
        InitializeNetshRoutingIPXAddData.CurrentlySelectedItem = -1  'Reset
        InitializeNetshRoutingIPXAddData.ParentName = "Netsh Routing ipx add"
        InitializeNetshRoutingIPXAddData.Item(0).NameText = "Filter"
        InitializeNetshRoutingIPXAddData.Item(0).Switch = "filter"
        InitializeNetshRoutingIPXAddData.Item(0).SyntaxID = 5
        InitializeNetshRoutingIPXAddData.Item(0).Index = 0
        ' The Filter and Interface children are the parameter lists built in
        ' Routing_IPX_Add_Filter and Routing_IPX_Add_Interface. Calling them here fills the whole
        ' add branch in a single call to this function.
        InitializeNetshRoutingIPXAddData.Item(0).SubListviewItems = InitializeNetshRoutingIPXAddFilterData()

        InitializeNetshRoutingIPXAddData.Item(1).NameText = "Interface"
        InitializeNetshRoutingIPXAddData.Item(1).Switch = "interface"
        InitializeNetshRoutingIPXAddData.Item(1).SyntaxID = 5
        InitializeNetshRoutingIPXAddData.Item(1).Index = 1
        InitializeNetshRoutingIPXAddData.Item(1).SubListviewItems = InitializeNetshRoutingIPXAddInterfaceData()

        InitializeNetshRoutingIPXAddData.Item(2).NameText = "StaticRoute"
        InitializeNetshRoutingIPXAddData.Item(2).Switch = "staticroute"
        InitializeNetshRoutingIPXAddData.Item(2).SyntaxID = 5
        InitializeNetshRoutingIPXAddData.Item(2).Index = 2
        InitializeNetshRoutingIPXAddData.Item(2).SubListviewItems = InitializeNetshRoutingIPXAddStaticRouteData()

        InitializeNetshRoutingIPXAddData.Item(3).NameText = "StaticService"
        InitializeNetshRoutingIPXAddData.Item(3).Switch = "staticservice"
        InitializeNetshRoutingIPXAddData.Item(3).SyntaxID = 5
        InitializeNetshRoutingIPXAddData.Item(3).Index = 3
        InitializeNetshRoutingIPXAddData.Item(3).SubListviewItems = InitializeNetshRoutingIPXAddStaticServiceData()

    End Function


End Module
