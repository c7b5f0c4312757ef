Option Compare Text
Option Explicit On
Option Strict On

Module Routing_IP_Delete


    ''' <summary>
    ''' Builds the branch of delete targets. Each item's child list is built by its own function
    ''' while this runs, so the whole subtree exists before anything is picked.
    ''' </summary>
    Public Function InitializeNetshRoutingIPDeleteData() As Form1.MyListviewItemsStruct
        Dim ReturnItemsStruct As New Form1.MyListviewItemsStruct

        ' An upper bound of 6 holds the seven items below, and Count must agree with it.
        ReDim ReturnItemsStruct.Item(6)
        ReturnItemsStruct.Count = 7
        ReturnItemsStruct.ExtractDataOfSelectedItemOnly = True 'will extract data of item that was selected only instead of extracting data of all items in the list
        ReturnItemsStruct.CurrentlySelectedItem = -1

        'Boundary
        ReturnItemsStruct.Item(0).NameText = "Boundary"
        ReturnItemsStruct.Item(0).Switch = "boundary"
        ' Every item in this branch shares SyntaxID 5.
        ReturnItemsStruct.Item(0).SyntaxID = 5
        ReturnItemsStruct.Item(0).Index = 0
        ReturnItemsStruct.Item(0).SubListviewItems = InitializeNetshRoutingIPDeleteBoundaryData() 'Load items from a function

        'Filter
        ReturnItemsStruct.Item(1).NameText = "Filter"
        ReturnItemsStruct.Item(1).Switch = "filter"
        ReturnItemsStruct.Item(1).SyntaxID = 5
        ReturnItemsStruct.Item(1).Index = 1
        ReturnItemsStruct.Item(1).SubListviewItems = InitializeNetshRoutingIPDeleteFilterData() 'Load items from a function

        'Interface
        ReturnItemsStruct.Item(2).NameText = "Interface"
        ReturnItemsStruct.Item(2).Switch = "interface"
        ReturnItemsStruct.Item(2).SyntaxID = 5
        ReturnItemsStruct.Item(2).Index = 2
        ReturnItemsStruct.Item(2).SubListviewItems = InitializeNetshRoutingIPDeleteInterfaceData() 'Load items from a function

        'PersistentRoute
        ReturnItemsStruct.Item(3).NameText = "PersistentRoute"
        ReturnItemsStruct.Item(3).Switch = "persistentroute"
        ReturnItemsStruct.Item(3).SyntaxID = 5
        ReturnItemsStruct.Item(3).Index = 3
        ' Its child list requires an interface name, unlike the rtmroute entry.
        ReturnItemsStruct.Item(3).SubListviewItems = InitializeNetshRoutingIPDeletePersistentRouteData() 'Load items from a function

        'PrefForProtocol
        ReturnItemsStruct.Item(4).NameText = "PrefForProtocol"
        ReturnItemsStruct.Item(4).Switch = "preferenceforprotocol"
        ReturnItemsStruct.Item(4).SyntaxID = 5
        ReturnItemsStruct.Item(4).Index = 4
        ReturnItemsStruct.Item(4).SubListviewItems = InitializeNetshRoutingIPDeletePreferenceForProtocolData() 'Load items from a function

        'NoPersitRoute
        ReturnItemsStruct.Item(5).NameText = "NoPersitRoute"
        ' The label and the switch differ here: NoPersitRoute is listed, while rtmroute is the
        ' switch text.
        ReturnItemsStruct.Item(5).Switch = "rtmroute"
        ReturnItemsStruct.Item(5).SyntaxID = 5
        ReturnItemsStruct.Item(5).Index = 5
        ' Its child list is the non-persistent route list, with an optional interface name or
        ' index.
        ReturnItemsStruct.Item(5).SubListviewItems = InitializeNetshRoutingIPDeleteNonPersitentRouteData() 'Load items from a function

        'MulticastScope
        ReturnItemsStruct.Item(6).NameText = "MulticastScope"
        ReturnItemsStruct.Item(6).Switch = "scope"
        ReturnItemsStruct.Item(6).SyntaxID = 5
        ReturnItemsStruct.Item(6).Index = 6
        ReturnItemsStruct.Item(6).SubListviewItems = InitializeNetshRoutingIPDeleteMulticastScopeData() 'Load items from a function

        Return ReturnItemsStruct
    End Function


End Module
