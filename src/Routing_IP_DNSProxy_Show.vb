' Builds the subcommand list for netsh routing IP DNSProxy show. It holds Global, a leaf run on
' double-click, and Interface, whose child list comes from Routing_IP_DNSProxy_Show_Interface.
' Both entries use SyntaxID 6, one above the 5 used by the DNSProxy command list.
Option Compare Text
Option Strict On
Module Routing_IP_DNSProxy_Show
    Public Function InitializeNetshRoutingIPDNSProxyShowData() As Form1.MyListviewItemsStruct
        Dim lvItems As New Form1.MyListviewItemsStruct
        '*****************************************************************************************
        '**                                                                                     **
        '**                       main listview items                                           **
        '**                                                                                     **
        '*****************************************************************************************

        ReDim lvItems.Item(1)
        lvItems.Count = 2
        ' As in the other command-level lists, ExtractDataOfSelectedItemOnly is True, whereas the
        ' parameter lists set it False.
        lvItems.ExtractDataOfSelectedItemOnly = True
        lvItems.CurrentlySelectedItem = -1
        lvItems.ParentName = "Netsh Routing IP DNSProxy Show"
        lvItems.Item(0).NameText = "Global"
        lvItems.Item(0).Switch = "global"
        lvItems.Item(0).SyntaxID = 6
        lvItems.Item(0).Index = 0
        lvItems.Item(0).ExecuteOnDBLClick = True
        ' Global sets IsLeaf and gets no SubListviewItems, and Interface does the reverse.
        lvItems.Item(0).IsLeaf = True

        lvItems.Item(1).NameText = "Interface"
        lvItems.Item(1).Switch = "interface"
        lvItems.Item(1).SyntaxID = 6
        lvItems.Item(1).Index = 1
        lvItems.Item(1).SubListviewItems = Routing_IP_DNSProxy_Show_Interface.InitializeNetshRoutingIPDNSProxyShowInterfaceData()

        Return lvItems
    End Function
End Module
