' Builds the menu level for netsh routing ipx netbios with five verbs in slot order: Add, Delete,
' Dump, Set and Show. Each entry pairs its display name with the lowercase keyword placed in the
' command. Each also nests the list from its matching initializer, which builds its own children
' in turn. One call therefore yields the full netbios tree down to the parameter lists.
Option Compare Text

Imports CommandXpress.Form1

Module Routing_IPX_NetBIOS

    Public Function InitializeNetshRoutingIPXNetBIOSData() As MyListviewItemsStruct

        Dim my_listviewitems As MyListviewItemsStruct
        ' Bound 4 gives five slots, matching Count of 5, so adding a verb means raising both.
        ReDim my_listviewitems.Item(4)
        my_listviewitems.Count = 5
        my_listviewitems.ExtractDataOfSelectedItemOnly = True
        ' -1 lies outside the slot range 0 to 4, so no verb starts selected.
        my_listviewitems.CurrentlySelectedItem = -1
        my_listviewitems.ParentName = "Netsh Routing IPx"

        'this item is [ADD]
        my_listviewitems.Item(0).NameText = "Add"
        my_listviewitems.Item(0).Switch = "add"
        my_listviewitems.Item(0).SyntaxID = 5
        my_listviewitems.Item(0).Index = 0
        my_listviewitems.Item(0).SubListviewItems = InitializeNetshRoutingIPXNetBIOSAddData()

        'this item is [DELETE]
        my_listviewitems.Item(1).NameText = "Delete"
        my_listviewitems.Item(1).Switch = "delete"
        my_listviewitems.Item(1).SyntaxID = 5
        my_listviewitems.Item(1).Index = 1
        my_listviewitems.Item(1).SubListviewItems = InitializeNetshRoutingIPXNetBIOSDeleteData()


        'this item is [DUMP]
        my_listviewitems.Item(2).NameText = "Dump"
        my_listviewitems.Item(2).Switch = "dump"
        my_listviewitems.Item(2).SyntaxID = 5
        my_listviewitems.Item(2).Index = 2
        ' Dump alone among the five runs on double-click; its sub-list holds only an output file
        ' entry and help.
        my_listviewitems.Item(2).ExecuteOnDBLClick = True
        my_listviewitems.Item(2).SubListviewItems = InitializeNetshRoutingIPXNetBIOSDumpData()

        'this item is [SET]
        my_listviewitems.Item(3).NameText = "Set"
        my_listviewitems.Item(3).Switch = "set"
        my_listviewitems.Item(3).SyntaxID = 5
        my_listviewitems.Item(3).Index = 3
        my_listviewitems.Item(3).SubListviewItems = InitializeNetshRoutingIPXNetBIOSSetData()

        'this item is [Show]
        my_listviewitems.Item(4).NameText = "Show"
        my_listviewitems.Item(4).Switch = "show"
        my_listviewitems.Item(4).SyntaxID = 5
        my_listviewitems.Item(4).Index = 4
        my_listviewitems.Item(4).SubListviewItems = InitializeNetshRoutingIPXNetBIOSShowData()

        Return my_listviewitems
    End Function
End Module
