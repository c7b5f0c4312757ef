' Builds the "Netsh IPv6 Delete" level of the shared command tree in
' NetCommandsVirtualListviewTree_, at the path Item(7), Item(3), Item(4), Item(2). The function
' first allocates a seven-slot list there. It then takes each slot in turn, writes its display
' name, switch word, SyntaxID and Index, and at once calls that entry's own module to fill the
' list beneath it. Every child initializer indexes straight into the slots created here, so the
' allocation must come first, and this function must run before anything reads this branch. All
' work is done by writing into the global tree in place.
Option Compare Text
Option Explicit On
Module IPv6_IPv6_Delete
    Public Function InitializeNetshInterfaceIPv6IPv6DeleteData() As Form1.MyListviewItemsStruct
        ' New ...(6) {} gives an upper bound of 6, so there are seven slots, 0 to 6, which matches
        ' Count = 7 on the next line; the two must be changed together when an entry is added or
        ' removed. A fresh array replaces whatever was here, so calling this again discards every
        ' child list built by an earlier call and rebuilds them all.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item = New Form1.MyListviewItemStruct(6) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Count = 7
        ' This level sets ExtractDataOfSelectedItemOnly to True and does not set IsEndOfBranch,
        ' whereas the PrefixPolicy and Route lists filled below set the flag to False and mark
        ' themselves IsEndOfBranch.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        ' -1 lies outside the valid slot range 0 to 6, so no entry starts out selected when the
        ' tree is built.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.ParentName = "Netsh IPv6 Delete"

        ' Each entry gets the same four assignments: a display name, a lowercase switch word,
        ' SyntaxID 6 (shared by every entry at this level) and an Index equal to its slot number.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(0).NameText = "Address"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(0).Switch = "address"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(0).SyntaxID = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(0).Index = 0
        ' Each child call comes only after its slot's fields are set and the array above exists,
        ' because the child module writes through this exact slot; moving the allocation after
        ' these calls would throw away everything they built.
        IPv6_IPv6_Delete_Address.InitializeNetshInterfaceIPv6IPv6DeleteAddressData()
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(1).NameText = "DestCache"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(1).Switch = "destinationcache"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(1).SyntaxID = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(1).Index = 1
        IPv6_IPv6_Delete_DestinationCache.InitializeNetshInterfaceIPv6IPv6DeleteDestinationCacheData()
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(2).NameText = "DNS"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(2).Switch = "dns"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(2).SyntaxID = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(2).Index = 2
        IPv6_IPv6_Delete_DNS.InitializeNetshInterfaceIPv6IPv6DeleteDNSData()
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(3).NameText = "Interface"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(3).Switch = "interface"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(3).SyntaxID = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(3).Index = 3
        IPv6_IPv6_Delete_Interface.InitializeNetshInterfaceIPv6IPv6DeleteInterfaceData()
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(4).NameText = "Neighbors"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(4).Switch = "neighbors"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(4).SyntaxID = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(4).Index = 4
        IPv6_IPv6_Delete_Neighbors.InitializeNetshInterfaceIPv6IPv6DeleteNeighborsData()
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(5).NameText = "PrefixPolicy"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(5).Switch = "prefixpolicy"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(5).SyntaxID = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(5).Index = 5
        ' Worked example: this is slot 5 with Index 5, and the call below resizes
        ' Item(5).SubListviewItems to three entries (Prefix, Store, Help) with Count 3.
        IPv6_IPv6_Delete_PrefixPolicy.InitializeNetshInterfaceIPv6IPv6DeletePrefixPolicyData()
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(6).NameText = "Route"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(6).Switch = "route"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(6).SyntaxID = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(6).Index = 6
        ' Route is the last of the seven slots, index 6, and its initializer fills that slot with
        ' five entries.
        IPv6_IPv6_Delete_Route.InitializeNetshInterfaceIPv6IPv6DeleteRouteData()
    End Function
End Module
