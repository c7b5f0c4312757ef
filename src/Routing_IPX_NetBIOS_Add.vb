' Builds the single-entry level under netsh routing ipx netbios add, whose one choice, nbname,
' leads to the interface, name, name type and help parameter list.
Option Compare Text

Imports CommandXpress.Form1

Module Routing_IPX_NetBIOS_Add
    Public Function InitializeNetshRoutingIPXNetBIOSAddData() As MyListviewItemsStruct
        'netsh Routing IPx NetBios add 

        Dim my_listviewitems As MyListviewItemsStruct
        ReDim my_listviewitems.Item(0)
        my_listviewitems.Count = 1
        my_listviewitems.ExtractDataOfSelectedItemOnly = True
        my_listviewitems.CurrentlySelectedItem = -1

        'this item is [NetbiosName]
        my_listviewitems.Item(0).NameText = "NetBiosName"
        my_listviewitems.Item(0).Switch = "nbname"
        ' SyntaxID 6 marks this second-level keyword, between the menu verbs at 5 and the
        ' parameter entries at 7 and above.
        my_listviewitems.Item(0).SyntaxID = 6
        my_listviewitems.Item(0).Index = 0
        my_listviewitems.Item(0).SubListviewItems = InitializeNetshRoutingIPXNetBIOSAddNetBiosNameData()


        Return my_listviewitems
    End Function
End Module
