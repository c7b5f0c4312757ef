' Builds the top-level menu of seven add choices for netsh routing IP. Each choice carries a
' label, a switch word and a nested list returned by a sub-builder function in another module.
' Every child list is built eagerly while this function runs, so one call returns the whole tree
' down to the leaf forms. This level sets ExtractDataOfSelectedItemOnly. The MulticastScope,
' RTMRoute, PersistentRoute and PrefForProtocol children are leaf lists marked IsEndOfBranch with
' that flag off.
Option Compare Text
Option Strict Off
Option Explicit On
Module Routing_IP_Add

    Public Function InitializeNetshRoutingIPAddData() As Form1.MyListviewItemsStruct
        ' Starts from the default value of the structure, so any field not set below keeps its
        ' default.
        InitializeNetshRoutingIPAddData = Nothing

        ' An upper bound of 7 - 1 gives indices 0 through 6, which is seven slots and must agree
        ' with Count on the next line; adding an entry means raising both.
        ReDim InitializeNetshRoutingIPAddData.Item(7 - 1)
        InitializeNetshRoutingIPAddData.Count = 7
        InitializeNetshRoutingIPAddData.ExtractDataOfSelectedItemOnly = True
        ' -1 lies outside the index range 0..6, so no entry starts out selected.
        InitializeNetshRoutingIPAddData.CurrentlySelectedItem = -1

        'ListView Item #0
        InitializeNetshRoutingIPAddData.Item(0).NameText = "Boundary"
        ' Index repeats the array position of each entry. Every entry at this level shares
        ' SyntaxID 5, while the leaf lists number their fields from 6 upward.
        InitializeNetshRoutingIPAddData.Item(0).Switch = "boundary"
        InitializeNetshRoutingIPAddData.Item(0).SyntaxID = 5
        InitializeNetshRoutingIPAddData.Item(0).Index = 0
        InitializeNetshRoutingIPAddData.Item(0).SubListviewItems = InitializeNetshRoutingIPAddBoundaryData()

        'ListView Item #1
        InitializeNetshRoutingIPAddData.Item(1).NameText = "Filter"
        InitializeNetshRoutingIPAddData.Item(1).Switch = "filter"
        InitializeNetshRoutingIPAddData.Item(1).SyntaxID = 5
        InitializeNetshRoutingIPAddData.Item(1).Index = 1
        InitializeNetshRoutingIPAddData.Item(1).SubListviewItems = InitializeNetshRoutingIPAddFilterData()

        'ListView Item #2
        InitializeNetshRoutingIPAddData.Item(2).NameText = "Interface"
        InitializeNetshRoutingIPAddData.Item(2).Switch = "interface"
        InitializeNetshRoutingIPAddData.Item(2).SyntaxID = 5
        InitializeNetshRoutingIPAddData.Item(2).Index = 2
        InitializeNetshRoutingIPAddData.Item(2).SubListviewItems = InitializeNetshRoutingIPAddInterfaceData()

        'ListView Item #3
        InitializeNetshRoutingIPAddData.Item(3).NameText = "PersistentRoute"
        InitializeNetshRoutingIPAddData.Item(3).Switch = "persistentroute"
        InitializeNetshRoutingIPAddData.Item(3).SyntaxID = 5
        InitializeNetshRoutingIPAddData.Item(3).Index = 3
        InitializeNetshRoutingIPAddData.Item(3).SubListviewItems = InitializeNetshRoutingIPAddPersistentRouteData()

        'ListView Item #4
        InitializeNetshRoutingIPAddData.Item(4).NameText = "PrefForProtocol"
        ' PrefForProtocol is a shortened label; the switch keeps the full word
        ' preferenceforprotocol, since NameText and Switch are set independently.
        InitializeNetshRoutingIPAddData.Item(4).Switch = "preferenceforprotocol"
        InitializeNetshRoutingIPAddData.Item(4).SyntaxID = 5
        InitializeNetshRoutingIPAddData.Item(4).Index = 4
        InitializeNetshRoutingIPAddData.Item(4).SubListviewItems = InitializeNetshRoutingIPAddPreferenceForProtocolData()

        'ListView Item #5
        InitializeNetshRoutingIPAddData.Item(5).NameText = "RTMRoute"
        InitializeNetshRoutingIPAddData.Item(5).Switch = "rtmroute"
        InitializeNetshRoutingIPAddData.Item(5).SyntaxID = 5
        InitializeNetshRoutingIPAddData.Item(5).Index = 5
        ' The RTMRoute entry is filled by the NonPersitentRoute builder, whose fields differ from
        ' PersistentRoute's by using nameorindex= and having no proto= combo.
        InitializeNetshRoutingIPAddData.Item(5).SubListviewItems = InitializeNetshRoutingIPAddNonPersitentRouteData()

        'ListView Item #6
        InitializeNetshRoutingIPAddData.Item(6).NameText = "MulticastScope"
        ' The label MulticastScope is paired with the shorter switch word scope.
        InitializeNetshRoutingIPAddData.Item(6).Switch = "scope"
        InitializeNetshRoutingIPAddData.Item(6).SyntaxID = 5
        InitializeNetshRoutingIPAddData.Item(6).Index = 6
        InitializeNetshRoutingIPAddData.Item(6).SubListviewItems = InitializeNetshRoutingIPAddMulticastScopeData()

    End Function

End Module
