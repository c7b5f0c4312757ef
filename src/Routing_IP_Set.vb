' Builds the menu level for the netsh "routing ip set" commands: a fixed array of seven entries,
' each pairing a display name with its command word and a child list built by another module's
' initializer. All seven child lists are built during this one call, so the whole sub-tree exists
' as soon as this returns.
Option Compare Text

Module Routing_IP_Set

    Function InitializeNetshRoutingIPSetData() As Form1.MyListviewItemsStruct
        Dim tListviewItems As Form1.MyListviewItemsStruct
        tListviewItems = New Form1.MyListviewItemsStruct

        'Specify the number of command items to expect
        ReDim tListviewItems.Item(6)
        ' Count must equal the ReDim upper bound plus one (6 gives slots 0 to 6, seven entries),
        ' so adding an entry means changing both.
        tListviewItems.Count = 7
        ' The leaf lists below set this False and mark IsEndOfBranch, while this branch level sets
        ' it True.
        tListviewItems.ExtractDataOfSelectedItemOnly = True '<-- Important
        ' -1 lies outside the valid slots 0 to 6, so no entry starts selected.
        tListviewItems.CurrentlySelectedItem = -1

        tListviewItems.Item(0).NameText = "Filter"
        tListviewItems.Item(0).Switch = "filter"
        tListviewItems.Item(0).SyntaxID = 5 '<- Syntax guide number for extra help
        ' Each Index equals the array slot it is stored in.
        tListviewItems.Item(0).Index = 0
        tListviewItems.Item(0).SubListviewItems = Routing_IP_Set_Filter.InitializeNetshRoutingIPSetFilterData

        tListviewItems.Item(1).NameText = "Interface"
        tListviewItems.Item(1).Switch = "interface"
        tListviewItems.Item(1).SyntaxID = 5 '<- Syntax guide number for extra help
        tListviewItems.Item(1).Index = 1
        tListviewItems.Item(1).SubListviewItems = Routing_IP_Set_Interface.InitializeNetshRoutingIPSetInterfaceData

        tListviewItems.Item(2).NameText = "LogLevel"
        tListviewItems.Item(2).Switch = "loglevel"
        tListviewItems.Item(2).SyntaxID = 5 '<- Syntax guide number for extra help
        tListviewItems.Item(2).Index = 2
        tListviewItems.Item(2).SubListviewItems = Routing_IP_Set_LogLevel.InitializeNetshRoutingIPSetLogLevelData

        tListviewItems.Item(3).NameText = "PersistentRoute"
        tListviewItems.Item(3).Switch = "persistentroute"
        tListviewItems.Item(3).SyntaxID = 5 '<- Syntax guide number for extra help
        tListviewItems.Item(3).Index = 3
        tListviewItems.Item(3).SubListviewItems = Routing_IP_Set_PersistentRoute.InitializeNetshRoutingIPSetPersistentRouteData

        tListviewItems.Item(4).NameText = "PrefForProtocol"
        ' The display name is shortened, but the command word stays the full
        ' "preferenceforprotocol".
        tListviewItems.Item(4).Switch = "preferenceforprotocol"
        tListviewItems.Item(4).SyntaxID = 5 '<- Syntax guide number for extra help
        tListviewItems.Item(4).Index = 4
        tListviewItems.Item(4).SubListviewItems = Routing_IP_Set_PreferenceForProtocol.InitializeNetshRoutingIPSetPreferenceForProtocolData

        tListviewItems.Item(5).NameText = "RTMRoute"
        tListviewItems.Item(5).Switch = "rtmroute"
        tListviewItems.Item(5).SyntaxID = 5 '<- Syntax guide number for extra help
        tListviewItems.Item(5).Index = 5
        ' The RTMRoute entry takes its parameters from the NonPersitentRoute module, whose
        ' interface field uses nameorindex= rather than name=.
        tListviewItems.Item(5).SubListviewItems = Routing_IP_Set_NonPersitentRoute.InitializeNetshRoutingIPSetNonPersitentRouteData

        tListviewItems.Item(6).NameText = "MulticastScope"
        ' The shown name is MulticastScope, but the command word is just "scope".
        tListviewItems.Item(6).Switch = "scope"
        tListviewItems.Item(6).SyntaxID = 5 '<- Syntax guide number for extra help
        tListviewItems.Item(6).Index = 6
        tListviewItems.Item(6).SubListviewItems = Routing_IP_Set_MulticastScope.InitializeNetshRoutingIPSetMulticastScopeData

        Return tListviewItems

    End Function

End Module
