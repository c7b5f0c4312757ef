' Builds the level under netsh routing ipx netbios show with two entries, interface and nbname,
' each nesting a list of one interface name field plus help.
Option Compare Text

Imports CommandXpress.Form1

Module Routing_IPX_NetBIOS_Show
    Public Function InitializeNetshRoutingIPXNetBIOSShowData() As MyListviewItemsStruct

        Dim my_listviewitems As MyListviewItemsStruct
        ' Bound 1 gives slots 0 and 1, matching Count of 2.
        ReDim my_listviewitems.Item(1)
        my_listviewitems.Count = 2
        my_listviewitems.ExtractDataOfSelectedItemOnly = True
        my_listviewitems.CurrentlySelectedItem = -1

        'this item is [Interface]
        my_listviewitems.Item(0).NameText = "Interface"
        my_listviewitems.Item(0).Switch = "interface"
        my_listviewitems.Item(0).SyntaxID = 6
        my_listviewitems.Item(0).Index = 0
        ' Only the interface entry runs on double-click, and its interface name field is not
        ' marked required, unlike the one under nbname.
        my_listviewitems.Item(0).ExecuteOnDBLClick = True
        my_listviewitems.Item(0).SubListviewItems = InitializeNetshRoutingIPXNetBIOSShowInterfaceData()

        'this item is [NetBIOSName]
        my_listviewitems.Item(1).NameText = "NetBIOSName"
        my_listviewitems.Item(1).Switch = "nbname"
        my_listviewitems.Item(1).SyntaxID = 6
        my_listviewitems.Item(1).Index = 1
        my_listviewitems.Item(1).SubListviewItems = InitializeNetshRoutingIPXNetBIOSShowNetBIOSNameData()


        Return my_listviewitems
    End Function
End Module
