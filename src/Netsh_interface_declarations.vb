Module Netsh_interface_declarations
    Public Function InitializeNetshInterfaceData() As Form1.MyListviewItemsStruct

        ' ReDim without Preserve throws away any earlier children of this node, so each call
        ' rebuilds the branch from scratch. The upper bound 8 gives nine slots, 0 through 8.
        ReDim NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(8)
        ' Count must equal the ReDim upper bound plus one. Adding an entry means raising both, or
        ' the last slot is skipped or indexed past the array.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Count = 9
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        ' -1 lies outside the valid 0..8 range, so no child starts out selected.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.CurrentlySelectedItem = -1

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(0).NameText = "AddInterface"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(0).Switch = "add interface"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(0).SyntaxID = 3
        ' Index mirrors the slot position in the array. Keep the two equal if entries are
        ' reordered or inserted.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(0).Index = 0
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems = InitializeNetshInterfaceAddInterfaceData()

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(1).NameText = "DeleteInterface"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(1).Switch = "delete interface"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(1).SyntaxID = 3
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(1).Index = 1
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems = InitializeNetshInterfaceDeleteInterfaceData()

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(2).NameText = "Dump"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(2).Switch = "dump"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(2).SyntaxID = 3
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(2).Index = 2
        ' Dump can run on double-click but still gets a child list of further options.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(2).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems = InitializeNetshInterfaceDumpData()

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).NameText = "IP"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).Switch = "IP"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SyntaxID = 3
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).Index = 3
        ' This slot gets no SubListviewItems assignment here, unlike the Add, Delete, Dump, Set
        ' and Show entries. Its NameText, Switch, SyntaxID and Index are set before the call.
        Netsh_Interface_ip_Declarations.InitializeNetshInterfaceIPData()

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).NameText = "IPv6"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).Switch = "ipv6"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SyntaxID = 3
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).Index = 4
        ' Same pattern as the IP slot: fields are set first and no child list is assigned in this
        ' function.
        IPv6.InitializeNetshInterfaceIPv6Data()

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).NameText = "PortProxy"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).Switch = "portproxy"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SyntaxID = 3
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).Index = 5
        ' Same pattern as the IP slot: fields are set first and no child list is assigned in this
        ' function.
        PortProxy.InitializeNetshInterfacePortProxyData()

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(6).NameText = "Reset"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(6).Switch = "reset all"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(6).SyntaxID = 3
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(6).Index = 6
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(6).ExecuteOnDBLClick = True
        ' Reset is a leaf with no child list. Its Switch already holds the full "reset all" text,
        ' and a double-click runs it.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(6).IsLeaf = True

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(7).NameText = "Set"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(7).Switch = "set"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(7).SyntaxID = 3
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(7).Index = 7
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(7).SubListviewItems = InitializeNetshInterfaceSetData()

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(8).NameText = "Show"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(8).Switch = "show"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(8).SyntaxID = 3
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(8).Index = 8
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(8).SubListviewItems = InitializeNetshInterfaceShowData()

    End Function

End Module
