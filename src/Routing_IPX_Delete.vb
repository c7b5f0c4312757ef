' Builds the menu level under netsh routing ipx delete, with four entries: Filter, Interface,
' StaticRoute and StaticService. Each entry carries the keyword it adds to the command. Each entry
' also nests, as its sub-list, the list returned by its own initializer. Every sub-initializer
' runs during this call, so the whole delete subtree is built at once.
Option Compare Text

Imports CommandXpress.Form1

Module Routing_IPX_Delete
    Public Function InitializeNetshRoutingIPXDeleteData() As MyListviewItemsStruct
        Dim my_listviewitems As MyListviewItemsStruct
        ' Upper bound 3 gives slots 0 to 3, which must agree with Count of 4 and with the Index
        ' set on each entry.
        ReDim my_listviewitems.Item(3)
        my_listviewitems.Count = 4
        ' True at this menu level, whereas the parameter lists further down the tree set it False.
        my_listviewitems.ExtractDataOfSelectedItemOnly = True
        ' -1 lies outside the slot range 0 to 3, so no entry starts as selected.
        my_listviewitems.CurrentlySelectedItem = -1
        my_listviewitems.ParentName = "Netsh Routing ipx delete"

        'this item is [Filter]
        my_listviewitems.Item(0).NameText = "Filter"
        my_listviewitems.Item(0).Switch = "filter"
        my_listviewitems.Item(0).SyntaxID = 5
        my_listviewitems.Item(0).Index = 0
        my_listviewitems.Item(0).SubListviewItems = InitializeNetshRoutingIPXDeleteFilterData()


        'this item is [Interface]
        my_listviewitems.Item(1).NameText = "Interface"
        my_listviewitems.Item(1).Switch = "interface"
        my_listviewitems.Item(1).SyntaxID = 5
        my_listviewitems.Item(1).Index = 1
        my_listviewitems.Item(1).SubListviewItems = InitializeNetshRoutingIPXDeleteInterfaceData()


        'this item is [StaticRoute]
        my_listviewitems.Item(2).NameText = "StaticRoute"
        my_listviewitems.Item(2).Switch = "staticroute"
        my_listviewitems.Item(2).SyntaxID = 5
        my_listviewitems.Item(2).Index = 2
        ' Among these four entries, only StaticRoute is set to run on double-click and marked
        ' IsLeaf.
        my_listviewitems.Item(2).ExecuteOnDBLClick = True
        my_listviewitems.Item(2).IsLeaf = True
        my_listviewitems.Item(2).SubListviewItems = InitializeNetshRoutingIPXDeleteStaticRouteData()

        'this item is [StaticService]
        my_listviewitems.Item(3).NameText = "StaticService"
        my_listviewitems.Item(3).Switch = "staticservice"
        my_listviewitems.Item(3).SyntaxID = 5
        my_listviewitems.Item(3).Index = 3
        my_listviewitems.Item(3).SubListviewItems = InitializeNetshRoutingIPXDeleteStaticServiceData()

        Return my_listviewitems
    End Function
End Module
