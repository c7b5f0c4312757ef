Option Compare Text

Imports VB = Microsoft.VisualBasic

Module NetStatistics
    ''' <summary>
    ''' Netstat option table: eleven entries in Item(0 To 10), each Index equal to its slot, with
    ''' SyntaxID running 2 to 12.
    ''' </summary>
    Function InitializeNetStatsData() As Form1.MyListviewItemsStruct
        ' Built in a local, filled slot by slot and returned; nothing is shared with other tables
        ' except the colour globals.
        Dim tmp As Form1.MyListviewItemsStruct
        ' Count 11 matches ReDim 0 To 10; adding an entry means raising both.
        tmp.Count = 11
        ReDim tmp.Item(0 To 10)
        ' The option-table pairing: False here and IsEndOfBranch True, as in the nslookup and WINS
        ' server name tables.
        tmp.ExtractDataOfSelectedItemOnly = False
        tmp.IsEndOfBranch = True
        tmp.CurrentlySelectedItem = -1
        tmp.ParentName = "Netstat"


        ' InputControlType 2 entries carry only a fixed Switch and no combo values.
        Dim showAllItem As Form1.MyListviewItemStruct
        ' ShowAll is the first of the plain flags, entries that set only Index, label, Switch,
        ' control type 2, colour and SyntaxID.
        showAllItem.Index = 0
        showAllItem.NameText = "ShowAll"
        showAllItem.Switch = "-a"
        showAllItem.InputControlType = 2
        showAllItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ' SyntaxID is Index plus 2 throughout, so ShowAll at slot 0 gets 2 and Help at slot 10
        ' gets 12.
        showAllItem.SyntaxID = 2
        tmp.Item(0) = showAllItem

        Dim showExecutablesItem As Form1.MyListviewItemStruct
        showExecutablesItem.Index = 1
        showExecutablesItem.NameText = "ShowExecutables"
        ' The -b, -e and -n entries repeat that same shape, each with its own flag.
        showExecutablesItem.Switch = "-b"
        showExecutablesItem.InputControlType = 2
        showExecutablesItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        showExecutablesItem.SyntaxID = 3
        tmp.Item(1) = showExecutablesItem

        Dim showEthernetStatsItem As Form1.MyListviewItemStruct
        showEthernetStatsItem.Index = 2
        showEthernetStatsItem.NameText = "ShowEthernetStats"
        showEthernetStatsItem.Switch = "-e"
        showEthernetStatsItem.InputControlType = 2
        showEthernetStatsItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        showEthernetStatsItem.SyntaxID = 4
        tmp.Item(2) = showEthernetStatsItem

        Dim showAddressesItem As Form1.MyListviewItemStruct
        showAddressesItem.Index = 3
        showAddressesItem.NameText = "ShowAddresses&Ports"
        showAddressesItem.Switch = "-n"
        showAddressesItem.InputControlType = 2
        showAddressesItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        showAddressesItem.SyntaxID = 5
        tmp.Item(3) = showAddressesItem

        ' Reuses showAddressesItem from the -n entry. Every field set there is set again here; a
        ' field added to one but not the other would carry over.
        showAddressesItem.Index = 4
        ' Index 4 and SyntaxID 6 continue the Index plus 2 pattern for the -o entry.
        showAddressesItem.NameText = "ShowOwningProcessID"
        showAddressesItem.Switch = "-o"
        showAddressesItem.InputControlType = 2
        showAddressesItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        showAddressesItem.SyntaxID = 6
        ' Slot 4 takes the -o entry; -p follows at slot 5.
        tmp.Item(4) = showAddressesItem

        Dim showProtocolConnectionsItem As Form1.MyListviewItemStruct
        showProtocolConnectionsItem.Index = 5
        showProtocolConnectionsItem.NameText = "ShowProtocolConnections"
        showProtocolConnectionsItem.Switch = "-p"
        ' InputControlType 5 pairs with the protocol combo below, as the Option and Type entries
        ' in the nslookup table do.
        showProtocolConnectionsItem.InputControlType = 5
        ' ReDim comes before Count here. The order does not matter, but Count 8 must match Item(0
        ' To 7).
        ReDim showProtocolConnectionsItem.ComboBoxItems.Item(0 To 7)
        showProtocolConnectionsItem.ComboBoxItems.Count = 8
        ' NameText is the display label, and Switch holds the lowercase protocol name given after
        ' -p.
        showProtocolConnectionsItem.ComboBoxItems.Item(0).NameText = "ICMP"
        ' For example, choosing ICMPv6 gives the Switch value icmpv6.
        showProtocolConnectionsItem.ComboBoxItems.Item(0).Switch = "icmp"
        showProtocolConnectionsItem.ComboBoxItems.Item(1).NameText = "ICMPv6"
        showProtocolConnectionsItem.ComboBoxItems.Item(1).Switch = "icmpv6"
        showProtocolConnectionsItem.ComboBoxItems.Item(2).NameText = "IP"
        showProtocolConnectionsItem.ComboBoxItems.Item(2).Switch = "ip"
        showProtocolConnectionsItem.ComboBoxItems.Item(3).NameText = "IPv6"
        showProtocolConnectionsItem.ComboBoxItems.Item(3).Switch = "ipv6"
        showProtocolConnectionsItem.ComboBoxItems.Item(4).NameText = "TCP"
        showProtocolConnectionsItem.ComboBoxItems.Item(4).Switch = "tcp"
        showProtocolConnectionsItem.ComboBoxItems.Item(5).NameText = "TCPv6"
        showProtocolConnectionsItem.ComboBoxItems.Item(5).Switch = "tcpv6"
        showProtocolConnectionsItem.ComboBoxItems.Item(6).NameText = "UDP"
        showProtocolConnectionsItem.ComboBoxItems.Item(6).Switch = "udp"
        showProtocolConnectionsItem.ComboBoxItems.Item(7).NameText = "UDPv6"
        ' UDPv6 fills slot 7, the upper bound of the ReDim above.
        showProtocolConnectionsItem.ComboBoxItems.Item(7).Switch = "udpv6"
        ' The -p entry takes the same group colour as the plain flags.
        showProtocolConnectionsItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        showProtocolConnectionsItem.SyntaxID = 7
        tmp.Item(5) = showProtocolConnectionsItem

        Dim showRoutingTableItem As Form1.MyListviewItemStruct
        showRoutingTableItem.Index = 6
        showRoutingTableItem.NameText = "ShowRoutingTable"
        showRoutingTableItem.Switch = "-r"
        ' The -r, -s and -v entries follow the plain flag pattern: InputControlType 2 and a fixed
        ' Switch.
        showRoutingTableItem.InputControlType = 2
        showRoutingTableItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        showRoutingTableItem.SyntaxID = 8
        tmp.Item(6) = showRoutingTableItem

        Dim showPerProtocolStatsItem As Form1.MyListviewItemStruct
        showPerProtocolStatsItem.Index = 7
        showPerProtocolStatsItem.NameText = "ShowPerProtocolStats"
        showPerProtocolStatsItem.Switch = "-s"
        showPerProtocolStatsItem.InputControlType = 2
        showPerProtocolStatsItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        showPerProtocolStatsItem.SyntaxID = 9
        ' Between -s and -v the SyntaxID steps from 9 to 10, keeping the ordering by slot.
        tmp.Item(7) = showPerProtocolStatsItem


        Dim showComponentsItem As Form1.MyListviewItemStruct
        showComponentsItem.Index = 8
        showComponentsItem.NameText = "ShowComponents"
        showComponentsItem.Switch = "-v"
        showComponentsItem.InputControlType = 2
        showComponentsItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        showComponentsItem.SyntaxID = 10
        tmp.Item(8) = showComponentsItem


        ' No Switch is set, since netstat reads the refresh interval as a bare number after the
        ' options.
        Dim refreshIntervalItem As Form1.MyListviewItemStruct
        refreshIntervalItem.Index = 9
        refreshIntervalItem.NameText = "RefreshInterval"
        ' InputControlType 1 is also used by the nslookup Domain and OutputToFile entries, none of
        ' which has a combo list.
        refreshIntervalItem.InputControlType = 1
        refreshIntervalItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ' The interval's SyntaxID 11 is higher than every flag's, which run 2 to 10.
        refreshIntervalItem.SyntaxID = 11
        tmp.Item(9) = refreshIntervalItem


        ' Help entry: no InputControlType, the help background colour, IsHelpItem set, and
        ' ExecuteOnDBLClick for /?.
        Dim helpItem As Form1.MyListviewItemStruct
        ' Help sits at slot 10, after the refresh interval.
        helpItem.Index = 10
        helpItem.NameText = "Help"
        helpItem.Switch = "/?"
        helpItem.ExecuteOnDBLClick = True
        helpItem.PermanentBgColor = globalHelpItemBackgroundColor_
        helpItem.IsHelpItem = True
        ' Help takes SyntaxID 12, the highest, and fills the last slot, 10.
        helpItem.SyntaxID = 12
        tmp.Item(10) = helpItem

        ' The caller gets all eleven entries, each with Index equal to its slot.
        Return tmp
    End Function
End Module
