' Builds the twelve-entry child list of the tree node at path 7, 2, 3 in the shared
' NetCommandsVirtualListviewTree_ and titles that list "Netsh Diagnostics Ping". The Item array is
' first re-dimensioned. Each slot then gets its display name, a SyntaxID of 4 and an Index equal
' to its slot, and every entry except Host also gets a switch keyword. Eight entries (Host,
' Adapter, DHCP, DNS, Gateway, IP, IPHost, Wins) each call an initializer in another module right
' after their own fields are set, while the other four are marked IsLeaf instead. All results are
' written into the shared tree. Option Compare Text makes string comparisons in this module
' case-insensitive.
Option Compare Text

Imports CommandXpress.Form1
Imports CommandXpress.structures
Imports CommandXpress.Netcommands_Declaration

Module Diagnostics_Ping
    ''' <summary>
    ''' Every statement indexes straight into the tree with no bounds check, so the arrays on the
    ''' path 7, 2, 3 must already be large enough, or an index-out-of-range exception is thrown.
    ''' </summary>
    Function InitializeNetshDiagnosticsPingData() As MyListviewItemsStruct
        'indices need to be based on zero;
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(11)
        ' Count is kept apart from the array and must match its length: 12 here, for slots 0 to
        ' 11. Adding or removing an entry means changing both this value and the ReDim bound.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Count = 12

        ' Set True for this list, whereas the Show lists under the sibling node 7, 2, 4 set it
        ' False.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        ' -1 lies outside the valid slot range of 0 to 11, so the list starts with no entry
        ' selected.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.ParentName = "Netsh Diagnostics Ping"

        ' Host is the only entry given neither a Switch nor ExecuteOnDBLClick; each of the other
        ' eleven sets both.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(0).NameText = "Host"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(0).SyntaxID = 4
        ' Each Index repeats the slot it sits in, so Item(n).Index = n holds for all twelve
        ' entries; inserting or reordering entries means renumbering the ones after them.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(0).Index = 0
        ' This call comes after the ReDim above, and no later ReDim in this function touches the
        ' array again.
        Diagnostics_Ping_Host.InitializeNetshDiagnosticsPingHostData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(1).NameText = "Adapter"
        ' Switch is the lowercase form of NameText for every entry that has one; for example,
        ' "IPHost" gives "iphost".
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(1).Switch = "adapter"
        ' SyntaxID is 4 for all twelve entries of this list.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(1).SyntaxID = 4
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(1).Index = 1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(1).ExecuteOnDBLClick = True
        ' Like Host, DHCP, DNS, Gateway, IP, IPHost and Wins, Adapter is followed by a call into
        ' its own module; the entries marked IsLeaf get no such call.
        Diagnostics_Ping_Adapter.InitializeNetshDiagnosticsPingAdapterData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(2).NameText = "DHCP"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(2).Switch = "dhcp"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(2).SyntaxID = 4
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(2).Index = 2
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(2).ExecuteOnDBLClick = True
        Diagnostics_Ping_DHCP.InitializeNetshDiagnosticsPingDHCPData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(3).NameText = "DNS"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(3).Switch = "dns"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(3).SyntaxID = 4
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(3).Index = 3
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(3).ExecuteOnDBLClick = True
        Diagnostics_Ping_DNS.InitializeNetshDiagnosticsPingDNSData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(4).NameText = "Gateway"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(4).Switch = "gateway"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(4).SyntaxID = 4
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(4).Index = 4
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(4).ExecuteOnDBLClick = True
        Diagnostics_Ping_Gateway.InitializeNetshDiagnosticsPingGatewayData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(5).NameText = "IEProxy"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(5).Switch = "ieproxy"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(5).SyntaxID = 4
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(5).Index = 5
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(5).ExecuteOnDBLClick = True
        ' IEProxy is the first of the four entries (with LoopBack, Mail and News) that are marked
        ' IsLeaf and given no initializer call.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(5).IsLeaf = True

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(6).NameText = "IP"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(6).Switch = "ip"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(6).SyntaxID = 4
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(6).Index = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(6).ExecuteOnDBLClick = True
        Diagnostics_Ping_IP.InitializeNetshDiagnosticsPingIPData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(7).NameText = "IPHost"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(7).Switch = "iphost"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(7).SyntaxID = 4
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(7).Index = 7
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(7).ExecuteOnDBLClick = True
        Diagnostics_Ping_IPHost.InitializeNetshDiagnosticsPingIPHostData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(8).NameText = "LoopBack"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(8).Switch = "loopback"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(8).SyntaxID = 4
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(8).Index = 8
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(8).ExecuteOnDBLClick = True
        ' LoopBack follows the IEProxy pattern: IsLeaf is set and no initializer is called.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(8).IsLeaf = True

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(9).NameText = "Mail"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(9).Switch = "mail"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(9).SyntaxID = 4
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(9).Index = 9
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(9).ExecuteOnDBLClick = True
        ' Mail is another IsLeaf entry with no initializer call.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(9).IsLeaf = True

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(10).NameText = "News"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(10).Switch = "news"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(10).SyntaxID = 4
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(10).Index = 10
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(10).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(10).IsLeaf = True

        ' Wins fills the last slot, 11, which is the ReDim upper bound; a thirteenth entry would
        ' need the bound raised to 12 and Count set to 13.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(11).NameText = "Wins"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(11).Switch = "wins"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(11).SyntaxID = 4
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(11).Index = 11
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(11).ExecuteOnDBLClick = True
        ' This is the last initializer call; once it returns, all twelve slots have been filled.
        Diagnostics_Ping_Wins.InitializeNetshDiagnosticsPingWinsData()
    End Function
End Module
