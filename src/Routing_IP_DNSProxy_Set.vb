Option Compare Text
Option Strict On
''' <summary>
''' Fills a two-slot item list for the Set subcommands under DNS proxy, pairing each display name
''' with its command word and a nested list built at once by the matching initializer. The structure
''' is returned whole to the caller.
''' </summary>
Module Routing_IP_DNSProxy_Set
    ''' <summary>
    ''' Set level under DNS proxy. Neither entry runs directly, and each opens its own parameter
    ''' page.
    ''' </summary>
    Public Function InitializeNetshRoutingIPDNSProxySetData() As Form1.MyListviewItemsStruct
        Dim lvItems As New Form1.MyListviewItemsStruct
        '*****************************************************************************************
        '**                                                                                     **
        '**                       Main Listview Items                                           **
        '**                                                                                     **
        '*****************************************************************************************

        ReDim lvItems.Item(1)
        ' Count matches the two slots from ReDim Item(1).
        lvItems.Count = 2
        lvItems.ExtractDataOfSelectedItemOnly = True
        ' The value -1 lies outside the valid indexes 0 and 1, so no entry starts out chosen.
        lvItems.CurrentlySelectedItem = -1
        lvItems.ParentName = "Netsh Routing IP DNSProxy Set"

        lvItems.Item(0).NameText = "Global"
        ' Here the Switch word is simply the lowercase display name, unlike the shortened words
        ' used at the DHCP relay Show level.
        lvItems.Item(0).Switch = "global"
        lvItems.Item(0).SyntaxID = 6
        lvItems.Item(0).Index = 0
        ' Neither entry sets ExecuteOnDBLClick or IsLeaf.
        lvItems.Item(0).SubListviewItems = Routing_IP_DNSProxy_Set_Global.InitializeNetshRoutingIPDNSProxySetGlobalData()

        lvItems.Item(1).NameText = "Interface"
        lvItems.Item(1).Switch = "interface"
        lvItems.Item(1).SyntaxID = 6
        lvItems.Item(1).Index = 1
        lvItems.Item(1).SubListviewItems = Routing_IP_DNSProxy_Set_Interface.InitializeNetshRoutingIPDNSProxySetInterfaceData()

        Return lvItems
    End Function
End Module
