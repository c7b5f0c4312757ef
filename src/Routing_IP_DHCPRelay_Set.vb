Option Compare Text
Option Explicit On
Option Strict On

Module Routing_IP_DHCPRelay_Set


    ''' <summary>
    ''' Branch for relay set. The user picks Global or Interface, and only the picked item's data is
    ''' extracted.
    ''' </summary>
    Public Function InitializeNetshRoutingIPDHCPRelaySetData() As Form1.MyListviewItemsStruct
        Dim ReturnItemsStruct As New Form1.MyListviewItemsStruct

        ' An upper bound of 1 holds two items, so Count is 2.
        ReDim ReturnItemsStruct.Item(1)
        ReturnItemsStruct.Count = 2
        ReturnItemsStruct.ExtractDataOfSelectedItemOnly = True 'will extract data of item that was selected only instead of extracting data of all items in the list
        ReturnItemsStruct.CurrentlySelectedItem = -1
        ReturnItemsStruct.ParentName = "Netsh Routing IP Relay Set"

        'Global
        ReturnItemsStruct.Item(0).NameText = "Global"
        ReturnItemsStruct.Item(0).Switch = "global"
        ReturnItemsStruct.Item(0).SyntaxID = 6
        ReturnItemsStruct.Item(0).Index = 0
        ' The child list is built here, when this branch is built.
        ReturnItemsStruct.Item(0).SubListviewItems = InitializeNetshRoutingIPDHCPRelaySetGlobalData() 'Load items from a function

        'Interface
        ReturnItemsStruct.Item(1).NameText = "Interface"
        ReturnItemsStruct.Item(1).Switch = "interface"
        ReturnItemsStruct.Item(1).SyntaxID = 6
        ReturnItemsStruct.Item(1).Index = 1
        ReturnItemsStruct.Item(1).SubListviewItems = InitializeNetshRoutingIPDHCPRelaySetInterfaceData() 'Load items from a function

        Return ReturnItemsStruct
    End Function


End Module
