' Builds the top menu level for the "Netsh Routing IP" context and returns it as a
' MyListviewItemsStruct with fifteen entries. Each entry pairs a display name (NameText) with the
' text of its command (Switch), a SyntaxID of 4 and an Index equal to its own array slot. Fourteen
' entries get a child level by calling another Initialize…Data function, so one call here builds
' the whole tree below it before returning. Only Reset has no child level and is marked IsLeaf
' instead. The result is returned as a value, and the module keeps no state between calls.
Option Compare Text
Imports CommandXpress.Form1

Module Routing_IP


    ''' <summary>
    ''' Every call rebuilds the array and every child level from scratch, because each child
    ''' initializer is called again and its result is assigned into the entry.
    ''' </summary>
    Public Function InitializeNetshRoutingIPData() As MyListviewItemsStruct
        ' The bound 14 gives 15 slots. Count on the next line must stay equal to that length, and
        ' each entry's Index must stay equal to its slot, whenever entries are added or removed.
        InitializeNetshRoutingIPData.Item = New MyListviewItemStruct(14) {}
        InitializeNetshRoutingIPData.Count = 15
        ' True at this menu level. The parameter lists further down, such as the IPX filter and
        ' interface lists, set it False and set IsEndOfBranch instead.
        InitializeNetshRoutingIPData.ExtractDataOfSelectedItemOnly = True
        ' The entries occupy slots 0 to 14, so -1 falls outside that range and marks that nothing
        ' is selected when the level is first built.
        InitializeNetshRoutingIPData.CurrentlySelectedItem = -1  'Reset
        InitializeNetshRoutingIPData.ParentName = "Netsh Routing IP"
        ' Fields are written straight into the new array elements without creating each element
        ' first. That only works because MyListviewItemStruct is a value type; if it were a class,
        ' these elements would be Nothing and the assignment would throw.
        InitializeNetshRoutingIPData.Item(0).NameText = "Add"
        InitializeNetshRoutingIPData.Item(0).Switch = "add"
        InitializeNetshRoutingIPData.Item(0).SyntaxID = 4
        InitializeNetshRoutingIPData.Item(0).Index = 0
        ' The Add child initializer runs here, so its whole branch is complete before the next
        ' entry is filled.
        InitializeNetshRoutingIPData.Item(0).SubListviewItems = InitializeNetshRoutingIPAddData()

        InitializeNetshRoutingIPData.Item(1).NameText = "AutoDHCP"
        InitializeNetshRoutingIPData.Item(1).Switch = "Autodhcp"
        InitializeNetshRoutingIPData.Item(1).SyntaxID = 4
        InitializeNetshRoutingIPData.Item(1).Index = 1
        InitializeNetshRoutingIPData.Item(1).SubListviewItems = InitializeNetshRoutingIPAutoDHCPData()

        InitializeNetshRoutingIPData.Item(2).NameText = "Delete"
        InitializeNetshRoutingIPData.Item(2).Switch = "delete"
        InitializeNetshRoutingIPData.Item(2).SyntaxID = 4
        InitializeNetshRoutingIPData.Item(2).Index = 2
        InitializeNetshRoutingIPData.Item(2).SubListviewItems = InitializeNetshRoutingIPDeleteData()

        InitializeNetshRoutingIPData.Item(3).NameText = "DHCPRelay"
        ' NameText and Switch are set independently, so the list shows "DHCPRelay" while the
        ' switch text is "relay". Switch casing such as "Autodhcp" and "Dnsproxy" is also kept
        ' exactly as written.
        InitializeNetshRoutingIPData.Item(3).Switch = "relay"
        InitializeNetshRoutingIPData.Item(3).SyntaxID = 4
        InitializeNetshRoutingIPData.Item(3).Index = 3
        InitializeNetshRoutingIPData.Item(3).SubListviewItems = InitializeNetshRoutingIPDHCPRelayData()

        InitializeNetshRoutingIPData.Item(4).NameText = "DNSProxy"
        InitializeNetshRoutingIPData.Item(4).Switch = "Dnsproxy"
        InitializeNetshRoutingIPData.Item(4).SyntaxID = 4
        InitializeNetshRoutingIPData.Item(4).Index = 4
        InitializeNetshRoutingIPData.Item(4).SubListviewItems = InitializeNetshRoutingIPDNSProxyData()

        InitializeNetshRoutingIPData.Item(5).NameText = "Dump"
        InitializeNetshRoutingIPData.Item(5).Switch = "dump"
        InitializeNetshRoutingIPData.Item(5).SyntaxID = 4
        InitializeNetshRoutingIPData.Item(5).Index = 5
        ' Dump is marked to execute on double click and still gets a child level. Reset is also
        ' marked to execute on double click but gets no child level.
        InitializeNetshRoutingIPData.Item(5).ExecuteOnDBLClick = True
        InitializeNetshRoutingIPData.Item(5).SubListviewItems = InitializeNetshRoutingIPDumpData()

        InitializeNetshRoutingIPData.Item(6).NameText = "IGMP"
        InitializeNetshRoutingIPData.Item(6).Switch = "igmp"
        InitializeNetshRoutingIPData.Item(6).SyntaxID = 4
        InitializeNetshRoutingIPData.Item(6).Index = 6
        InitializeNetshRoutingIPData.Item(6).SubListviewItems = InitializeNetshRoutingIPIGMPData()

        InitializeNetshRoutingIPData.Item(7).NameText = "NAT"
        InitializeNetshRoutingIPData.Item(7).Switch = "nat"
        InitializeNetshRoutingIPData.Item(7).SyntaxID = 4
        InitializeNetshRoutingIPData.Item(7).Index = 7
        InitializeNetshRoutingIPData.Item(7).SubListviewItems = InitializeNetshRoutingIPNATData()

        InitializeNetshRoutingIPData.Item(8).NameText = "OSPF"
        InitializeNetshRoutingIPData.Item(8).Switch = "ospf"
        InitializeNetshRoutingIPData.Item(8).SyntaxID = 4
        InitializeNetshRoutingIPData.Item(8).Index = 8
        InitializeNetshRoutingIPData.Item(8).SubListviewItems = InitializeNetshRoutingIPOSPFData()

        InitializeNetshRoutingIPData.Item(9).NameText = "Reset"
        InitializeNetshRoutingIPData.Item(9).Switch = "reset"
        InitializeNetshRoutingIPData.Item(9).SyntaxID = 4
        InitializeNetshRoutingIPData.Item(9).Index = 9
        InitializeNetshRoutingIPData.Item(9).ExecuteOnDBLClick = True
        ' Reset never assigns SubListviewItems, so that field stays at the structure's default
        ' value. IsLeaf is the only marker on this entry that it has no child level.
        InitializeNetshRoutingIPData.Item(9).IsLeaf = True

        InitializeNetshRoutingIPData.Item(10).NameText = "RIP"
        InitializeNetshRoutingIPData.Item(10).Switch = "rip"
        InitializeNetshRoutingIPData.Item(10).SyntaxID = 4
        InitializeNetshRoutingIPData.Item(10).Index = 10
        InitializeNetshRoutingIPData.Item(10).SubListviewItems = InitializeNetshRoutingIPRIPData()

        InitializeNetshRoutingIPData.Item(11).NameText = "RouterDiscovery"
        InitializeNetshRoutingIPData.Item(11).Switch = "routerdiscovery"
        InitializeNetshRoutingIPData.Item(11).SyntaxID = 4
        InitializeNetshRoutingIPData.Item(11).Index = 11
        InitializeNetshRoutingIPData.Item(11).SubListviewItems = InitializeNetshRoutingIPRouterDiscoveryData()

        InitializeNetshRoutingIPData.Item(12).NameText = "Set"
        InitializeNetshRoutingIPData.Item(12).Switch = "set"
        InitializeNetshRoutingIPData.Item(12).SyntaxID = 4
        InitializeNetshRoutingIPData.Item(12).Index = 12
        InitializeNetshRoutingIPData.Item(12).SubListviewItems = InitializeNetshRoutingIPSetData()

        InitializeNetshRoutingIPData.Item(13).NameText = "Show"
        InitializeNetshRoutingIPData.Item(13).Switch = "show"
        InitializeNetshRoutingIPData.Item(13).SyntaxID = 4
        InitializeNetshRoutingIPData.Item(13).Index = 13
        InitializeNetshRoutingIPData.Item(13).SubListviewItems = InitializeNetshRoutingIPShowData()

        InitializeNetshRoutingIPData.Item(14).NameText = "Update"
        InitializeNetshRoutingIPData.Item(14).Switch = "update"
        InitializeNetshRoutingIPData.Item(14).SyntaxID = 4
        InitializeNetshRoutingIPData.Item(14).Index = 14
        InitializeNetshRoutingIPData.Item(14).SubListviewItems = InitializeNetshRoutingIPUpdateData()

    End Function

End Module
