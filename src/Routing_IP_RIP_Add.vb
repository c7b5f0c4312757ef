' Builds the five-entry menu level for the Add command of the RIP context and returns it as one
' Form1.MyListviewItemsStruct. Each entry pairs a display name with a lowercase switch token. Each
' entry also gets its own child list by calling the matching Add_* initializer, so one call here
' builds the whole Add subtree at once.
Option Strict On
Option Explicit On
Option Compare Text

Module Routing_IP_RIP_Add

    Public Function InitializeNetshRoutingIPRIPAddData() As Form1.MyListviewItemsStruct


        ' The array must exist before any Item(n) is assigned; New MyListviewItemStruct(4) {}
        ' gives indexes 0 through 4, which is why Count is 5.
        InitializeNetshRoutingIPRIPAddData.Item = New Form1.MyListviewItemStruct(4) {}
        InitializeNetshRoutingIPRIPAddData.Count = 5
        InitializeNetshRoutingIPRIPAddData.ExtractDataOfSelectedItemOnly = True
        ' -1 starts the selection outside the 0 to 4 item range.
        InitializeNetshRoutingIPRIPAddData.CurrentlySelectedItem = -1
        InitializeNetshRoutingIPRIPAddData.ParentName = "Netsh Routing IP RIP Add"

        'item names
        InitializeNetshRoutingIPRIPAddData.Item(0).NameText = "AcceptFilter"
        InitializeNetshRoutingIPRIPAddData.Item(0).Switch = "acceptfilter"
        ' All five entries carry SyntaxID 6, and each Index equals its array slot.
        InitializeNetshRoutingIPRIPAddData.Item(0).SyntaxID = 6
        InitializeNetshRoutingIPRIPAddData.Item(0).Index = 0
        ' The child list is built during this call. IsEndOfBranch is left unset on this level, so
        ' it keeps its default.
        InitializeNetshRoutingIPRIPAddData.Item(0).SubListviewItems = Routing_IP_RIP_Add_AcceptFilter.InitializeNetshRoutingIPRIPAddAcceptFilterData()


        InitializeNetshRoutingIPRIPAddData.Item(1).NameText = "AnnounceFilter"
        InitializeNetshRoutingIPRIPAddData.Item(1).Switch = "announcefilter"
        InitializeNetshRoutingIPRIPAddData.Item(1).SyntaxID = 6
        InitializeNetshRoutingIPRIPAddData.Item(1).Index = 1
        InitializeNetshRoutingIPRIPAddData.Item(1).SubListviewItems = Routing_IP_RIP_Add_AnnounceFilter.InitializeNetshRoutingIPRIPAddAnnounceFilterData()


        InitializeNetshRoutingIPRIPAddData.Item(2).NameText = "Interface"
        InitializeNetshRoutingIPRIPAddData.Item(2).Switch = "interface"
        InitializeNetshRoutingIPRIPAddData.Item(2).SyntaxID = 6
        InitializeNetshRoutingIPRIPAddData.Item(2).Index = 2
        InitializeNetshRoutingIPRIPAddData.Item(2).SubListviewItems = Routing_IP_RIP_Add_Interface.InitializeNetshRoutingIPRIPAddInterfaceData()


        InitializeNetshRoutingIPRIPAddData.Item(3).NameText = "Neighbor"
        InitializeNetshRoutingIPRIPAddData.Item(3).Switch = "neighbor"
        InitializeNetshRoutingIPRIPAddData.Item(3).SyntaxID = 6
        InitializeNetshRoutingIPRIPAddData.Item(3).Index = 3
        InitializeNetshRoutingIPRIPAddData.Item(3).SubListviewItems = Routing_IP_RIP_Add_Neighbor.InitializeNetshRoutingIPRIPAddNeighborData()


        InitializeNetshRoutingIPRIPAddData.Item(4).NameText = "PeerFilter"
        InitializeNetshRoutingIPRIPAddData.Item(4).Switch = "peerfilter"
        InitializeNetshRoutingIPRIPAddData.Item(4).SyntaxID = 6
        InitializeNetshRoutingIPRIPAddData.Item(4).Index = 4
        InitializeNetshRoutingIPRIPAddData.Item(4).SubListviewItems = Routing_IP_RIP_Add_PeerFilter.InitializeNetshRoutingIPRIPAddPeerFilterData()

    End Function

End Module
