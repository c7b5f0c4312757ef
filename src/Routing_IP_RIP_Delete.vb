' Builds the five-entry menu level for the Delete command of the RIP context and mirrors the Add
' level entry for entry, with the same names, switches and SyntaxID 6. Each entry's child list
' comes from the matching Delete_* initializer among these modules. Calling this function
' therefore also builds every Delete leaf list below it.
Option Strict On
Option Explicit On
Option Compare Text

Module Routing_IP_RIP_Delete

    Public Function InitializeNetshRoutingIPRIPDeleteData() As Form1.MyListviewItemsStruct


        ' Allocating slots 0 to 4 before filling them keeps Count 5 equal to the array length.
        ' Changing one without the other leaves them out of step.
        InitializeNetshRoutingIPRIPDeleteData.Item = New Form1.MyListviewItemStruct(4) {}
        InitializeNetshRoutingIPRIPDeleteData.Count = 5
        ' True here. Every leaf list this level points to sets False together with IsEndOfBranch
        ' True, so this level differs from its leaves in both flags.
        InitializeNetshRoutingIPRIPDeleteData.ExtractDataOfSelectedItemOnly = True
        InitializeNetshRoutingIPRIPDeleteData.CurrentlySelectedItem = -1
        InitializeNetshRoutingIPRIPDeleteData.ParentName = "Netsh Routing IP RIP Delete"

        'item names
        InitializeNetshRoutingIPRIPDeleteData.Item(0).NameText = "AcceptFilter"
        InitializeNetshRoutingIPRIPDeleteData.Item(0).Switch = "acceptfilter"
        InitializeNetshRoutingIPRIPDeleteData.Item(0).SyntaxID = 6
        InitializeNetshRoutingIPRIPDeleteData.Item(0).Index = 0
        InitializeNetshRoutingIPRIPDeleteData.Item(0).SubListviewItems = Routing_IP_RIP_Delete_AcceptFilter.InitializeNetshRoutingIPRIPDeleteAcceptFilterData()


        InitializeNetshRoutingIPRIPDeleteData.Item(1).NameText = "AnnounceFilter"
        InitializeNetshRoutingIPRIPDeleteData.Item(1).Switch = "announcefilter"
        InitializeNetshRoutingIPRIPDeleteData.Item(1).SyntaxID = 6
        InitializeNetshRoutingIPRIPDeleteData.Item(1).Index = 1
        InitializeNetshRoutingIPRIPDeleteData.Item(1).SubListviewItems = Routing_IP_RIP_Delete_AnnounceFilter.InitializeNetshRoutingIPRIPDeleteAnnounceFilterData()


        InitializeNetshRoutingIPRIPDeleteData.Item(2).NameText = "Interface"
        InitializeNetshRoutingIPRIPDeleteData.Item(2).Switch = "interface"
        InitializeNetshRoutingIPRIPDeleteData.Item(2).SyntaxID = 6
        InitializeNetshRoutingIPRIPDeleteData.Item(2).Index = 2
        ' Delete_Interface returns only two entries, the name and Help, while AcceptFilter and
        ' Neighbor return three.
        InitializeNetshRoutingIPRIPDeleteData.Item(2).SubListviewItems = Routing_IP_RIP_Delete_Interface.InitializeNetshRoutingIPRIPDeleteInterfaceData()


        InitializeNetshRoutingIPRIPDeleteData.Item(3).NameText = "Neighbor"
        InitializeNetshRoutingIPRIPDeleteData.Item(3).Switch = "neighbor"
        InitializeNetshRoutingIPRIPDeleteData.Item(3).SyntaxID = 6
        InitializeNetshRoutingIPRIPDeleteData.Item(3).Index = 3
        InitializeNetshRoutingIPRIPDeleteData.Item(3).SubListviewItems = Routing_IP_RIP_Delete_Neighbor.InitializeNetshRoutingIPRIPDeleteNeighborData()


        InitializeNetshRoutingIPRIPDeleteData.Item(4).NameText = "PeerFilter"
        InitializeNetshRoutingIPRIPDeleteData.Item(4).Switch = "peerfilter"
        InitializeNetshRoutingIPRIPDeleteData.Item(4).SyntaxID = 6
        InitializeNetshRoutingIPRIPDeleteData.Item(4).Index = 4
        ' PeerFilter's child list keys on server= rather than the name= of its siblings.
        InitializeNetshRoutingIPRIPDeleteData.Item(4).SubListviewItems = Routing_IP_RIP_Delete_PeerFilter.InitializeNetshRoutingIPRIPDeletePeerFilterData()

    End Function

End Module
