Option Compare Text
Option Explicit On
Option Strict On

Module Routing_IP_DHCPRelay_Add


    ''' <summary>
    ''' Branch for relay add. The user picks DHCPServer or Interface, and only the picked item's
    ''' data is extracted.
    ''' </summary>
    Public Function InitializeNetshRoutingIPDHCPRelayAddData() As Form1.MyListviewItemsStruct
        Dim ReturnItemsStruct As New Form1.MyListviewItemsStruct

        ' An upper bound of 1 means two items, and Count must stay in step with it.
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
        ' The child list is built here, when the branch is built, not when the item is opened.
        ReturnItemsStruct.Item(0).SubListviewItems = InitializeNetshRoutingIPDHCPRelayAddDHCPServerData() 'Load items from a function

        'Interface
        ReturnItemsStruct.Item(1).NameText = "Interface"
        ReturnItemsStruct.Item(1).Switch = "interface"
        ReturnItemsStruct.Item(1).SyntaxID = 6
        ReturnItemsStruct.Item(1).Index = 1
        ReturnItemsStruct.Item(1).SubListviewItems = InitializeNetshRoutingIPDHCPRelayAddInterfaceData() 'Load items from a function

        Return ReturnItemsStruct
    End Function


End Module
