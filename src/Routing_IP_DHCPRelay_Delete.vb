' Builds the two-entry menu for the DHCP relay Delete command. Its DHCPServer and Interface
' entries each get their leaf list from their own function in this document. Only the selected
' entry's data is extracted, and CurrentlySelectedItem starts at -1, which is not a valid slot.
Option Compare Text
Option Explicit On
Option Strict On

Module Routing_IP_DHCPRelay_Delete


    Public Function InitializeNetshRoutingIPDHCPRelayDeleteData() As Form1.MyListviewItemsStruct
        Dim ReturnItemsStruct As New Form1.MyListviewItemsStruct
        ' ReDim runs before Count is set, and the upper bound 1 and Count = 2 are separate
        ' literals. Adding a third entry means changing both of them.
        ReDim ReturnItemsStruct.Item(1)
        ReturnItemsStruct.Count = 2
        ReturnItemsStruct.ExtractDataOfSelectedItemOnly = True 'will extract data of item that was selected only instead of extracting data of all items in the list
        ReturnItemsStruct.CurrentlySelectedItem = -1
        ReturnItemsStruct.ParentName = "Netsh Routing"


        'DHCPServer
        ReturnItemsStruct.Item(0).NameText = "DHCPServer"
        ReturnItemsStruct.Item(0).Switch = "dhcpserver"
        ReturnItemsStruct.Item(0).SyntaxID = 6
        ReturnItemsStruct.Item(0).Index = 0
        ReturnItemsStruct.Item(0).SubListviewItems = InitializeNetshRoutingIPDHCPRelayDeleteDHCPServerData()

        'Interface
        ReturnItemsStruct.Item(1).NameText = "Interface"
        ReturnItemsStruct.Item(1).Switch = "interface"
        ReturnItemsStruct.Item(1).SyntaxID = 6
        ReturnItemsStruct.Item(1).Index = 1
        ReturnItemsStruct.Item(1).SubListviewItems = InitializeNetshRoutingIPDHCPRelayDeleteInterfaceData()

        Return ReturnItemsStruct
    End Function

End Module
