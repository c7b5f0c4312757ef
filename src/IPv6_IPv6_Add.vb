' Builds one node of the shared NetCommandsVirtualListviewTree_, the node reached by the path 7,
' 3, 4, 1, as the "Netsh IPv6 Add" group of six subcommands. Each child gets a display name, a
' lowercase switch token, SyntaxID 6 and an Index equal to its array slot. A per-child initializer
' is then called to fill that child's own subtree. Option Compare Text makes string comparisons in
' this module ignore case.
Option Compare Text
Imports CommandXpress.Form1
Module IPv6_IPv6_Add
    ''' <summary>
    ''' Works entirely by writing into the global tree through the full index path, so the parent
    ''' nodes along 7, 3, 4, 1 must already exist before this runs.
    ''' </summary>
    Public Function InitializeNetshInterfaceIPv6IPv6AddData() As MyListviewItemsStruct
        ' Upper bound 5 gives six slots, 0 through 5. ReDim without Preserve throws away any
        ' children already on this node, so running the function again rebuilds the list from
        ' scratch.
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(5)

        ' Count must match the six slots allocated above. Adding a seventh entry means raising the
        ' ReDim bound to 6 and this count to 7 together.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Count = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        ' Starts at -1, which lies outside the child index range 0 to 5, so no entry's Index
        ' matches it at first.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.ParentName = "Netsh IPv6 Add"

        ' First entry, repeated below for each slot: NameText is the label shown, and Switch is
        ' the lowercase form of it. Index repeats the slot number, so reordering entries means
        ' updating both.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).NameText = "6over4Tunnel"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).Switch = "6over4tunnel"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SyntaxID = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).Index = 0
        ' The child's own fields are set before its initializer is called, which then builds the
        ' entries beneath it.
        Call InitializeNetshInterfaceIPv6IPv6Add6over4TunnelData()

        ' Slot 1 follows the same pattern, with Index 1 matching its position.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).NameText = "Address"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).Switch = "address"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SyntaxID = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).Index = 1
        Call InitializeNetshInterfaceIPv6IPv6AddAddressData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(2).NameText = "DNS"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(2).Switch = "dns"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(2).SyntaxID = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(2).Index = 2
        Call InitializeNetshInterfaceIPv6IPv6AddDNSData()

        ' Slot 3, whose switch "prefixpolicy" is the all-lowercase form of its label.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).NameText = "PrefixPolicy"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).Switch = "prefixpolicy"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SyntaxID = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).Index = 3
        Call InitializeNetshInterfaceIPv6IPv6AddPrefixPolicyData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(4).NameText = "Route"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(4).Switch = "route"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(4).SyntaxID = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(4).Index = 4
        Call InitializeNetshInterfaceIPv6IPv6AddRouteData()

        ' The last entry fills slot 5, the ReDim upper bound, so no slot is left empty.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(5).NameText = "v6v4Tunnel"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(5).Switch = "v6v4tunnel"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(5).SyntaxID = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(5).Index = 5
        Call InitializeNetshInterfaceIPv6IPv6Addv6v4TunnelData()
    End Function

End Module
