Option Compare Text

Imports CommandXpress.Form1
Imports CommandXpress.structures
Imports CommandXpress.Netcommands_Declaration

Module Diagnostics_Ping
    ''' <summary>
    ''' Builds the twelve ping targets at tree path 7, 2, 3. Targets that take further options get
    ''' their sub-list from a separate module call made right after their own fields are set; the
    ''' four marked IsLeaf have no such call.
    ''' </summary>
    Function InitializeNetshDiagnosticsPingData() As MyListviewItemsStruct
        'indices need to be based on zero;
        ReDim NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(11)
        ' The ReDim above has upper bound 11, which gives 12 slots, so Count must be 12 to match.
        ' Because that ReDim has no Preserve, it discards any entries already at this level, so it
        ' has to run before every assignment below.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Count = 12

        ' Set True here, while the show views set False, so only the selected target's data is
        ' taken.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        ' -1 is outside the valid range 0 to 11, so no target starts out selected.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.ParentName = "Netsh Diagnostics Ping"

        ' Host is the only target that sets no Switch and no ExecuteOnDBLClick. Its sub-list comes
        ' from Diagnostics_Ping_Host.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(0).NameText = "Host"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(0).SyntaxID = 4
        ' Index repeats the array slot. Keep the two equal when moving or inserting targets.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(0).Index = 0
        ' This must stay after the ReDim above; if it ran earlier, anything it stored at this
        ' level would be reset.
        Diagnostics_Ping_Host.InitializeNetshDiagnosticsPingHostData()

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(1).NameText = "Adapter"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(1).Switch = "adapter"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(1).SyntaxID = 4
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(1).Index = 1
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(1).ExecuteOnDBLClick = True
        Diagnostics_Ping_Adapter.InitializeNetshDiagnosticsPingAdapterData()

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(2).NameText = "DHCP"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(2).Switch = "dhcp"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(2).SyntaxID = 4
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(2).Index = 2
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(2).ExecuteOnDBLClick = True
        Diagnostics_Ping_DHCP.InitializeNetshDiagnosticsPingDHCPData()

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(3).NameText = "DNS"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(3).Switch = "dns"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(3).SyntaxID = 4
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(3).Index = 3
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(3).ExecuteOnDBLClick = True
        Diagnostics_Ping_DNS.InitializeNetshDiagnosticsPingDNSData()

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(4).NameText = "Gateway"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(4).Switch = "gateway"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(4).SyntaxID = 4
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(4).Index = 4
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(4).ExecuteOnDBLClick = True
        Diagnostics_Ping_Gateway.InitializeNetshDiagnosticsPingGatewayData()

        ' IEProxy is a leaf: IsLeaf is set and no sub-list initializer is called.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(5).NameText = "IEProxy"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(5).Switch = "ieproxy"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(5).SyntaxID = 4
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(5).Index = 5
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(5).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(5).IsLeaf = True

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(6).NameText = "IP"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(6).Switch = "ip"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(6).SyntaxID = 4
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(6).Index = 6
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(6).ExecuteOnDBLClick = True
        Diagnostics_Ping_IP.InitializeNetshDiagnosticsPingIPData()

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(7).NameText = "IPHost"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(7).Switch = "iphost"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(7).SyntaxID = 4
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(7).Index = 7
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(7).ExecuteOnDBLClick = True
        Diagnostics_Ping_IPHost.InitializeNetshDiagnosticsPingIPHostData()

        ' LoopBack, and Mail and News below, follow the IEProxy pattern: IsLeaf set and no
        ' initializer call.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(8).NameText = "LoopBack"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(8).Switch = "loopback"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(8).SyntaxID = 4
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(8).Index = 8
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(8).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(8).IsLeaf = True

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(9).NameText = "Mail"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(9).Switch = "mail"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(9).SyntaxID = 4
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(9).Index = 9
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(9).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(9).IsLeaf = True

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(10).NameText = "News"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(10).Switch = "news"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(10).SyntaxID = 4
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(10).Index = 10
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(10).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(10).IsLeaf = True

        ' Wins fills the last slot, index 11, which is the ReDim upper bound. Adding a target
        ' means raising both that bound and Count.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(11).NameText = "Wins"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(11).Switch = "wins"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(11).SyntaxID = 4
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(11).Index = 11
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(11).ExecuteOnDBLClick = True
        Diagnostics_Ping_Wins.InitializeNetshDiagnosticsPingWinsData()
    End Function
End Module
