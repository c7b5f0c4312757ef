' Builds the single-entry level under netsh routing ipx netbios delete, whose nbname entry nests
' the same four-field parameter layout used by add.
Option Compare Text

Imports CommandXpress.Form1

Module Routing_IPX_NetBIOS_Delete
    Public Function InitializeNetshRoutingIPXNetBIOSDeleteData() As MyListviewItemsStruct

        'netsh Routing IPx NetBios delete 
        Dim my_listviewitems As MyListviewItemsStruct
        ' Bound 0 gives one slot, matching Count of 1.
        ReDim my_listviewitems.Item(0)
        my_listviewitems.Count = 1
        my_listviewitems.ExtractDataOfSelectedItemOnly = True
        my_listviewitems.CurrentlySelectedItem = -1

        'this item is [NetbiosName]
        my_listviewitems.Item(0).NameText = "NetBiosName"
        my_listviewitems.Item(0).Switch = "nbname"
        my_listviewitems.Item(0).SyntaxID = 6
        my_listviewitems.Item(0).Index = 0
        ' The sub-list comes from a separate delete initializer rather than the add one, so the
        ' two can change independently.
        my_listviewitems.Item(0).SubListviewItems = InitializeNetshRoutingIPXNetBIOSDeleteNetBiosNameData()

        Return my_listviewitems
    End Function
End Module
