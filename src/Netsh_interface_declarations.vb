''' <summary>
''' Builds the children of one fixed node in the shared NetCommandsVirtualListviewTree_, the entry
''' at Item(7).SubListviewItems.Item(3), whose Switch strings are netsh interface subcommands. It
''' sizes that child array to nine, then fills each slot with a display label, the command words in
''' Switch, a SyntaxID and an Index equal to its slot. Deeper levels come from separate initializer
''' functions: some results are assigned straight into an entry's SubListviewItems, while the IP,
''' IPv6 and PortProxy entries only get a call. The node at Item(7) and its Item(3) must already
''' exist when this runs, since every line indexes through them.
''' </summary>
Module Netsh_interface_declarations
    Public Function InitializeNetshInterfaceData() As Form1.MyListviewItemsStruct

        ' ReDim without Preserve replaces the whole child array, so any entries filled in earlier
        ' are dropped. The upper bound 8 gives the nine slots 0 to 8 used below, and Count on the
        ' next line must stay equal to that length if entries are added or removed.
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(8)
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Count = 9
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        ' -1 lies outside the slot range 0 to 8, so no child starts out selected.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.CurrentlySelectedItem = -1

        ' In slot 0, NameText is the label and Switch holds the command words. Each entry's Index
        ' repeats its array slot, so moving an entry to another slot means changing both.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(0).NameText = "AddInterface"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(0).Switch = "add interface"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(0).SyntaxID = 3
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(0).Index = 0
        ' This entry's child list is the whole structure returned by its own initializer.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(0).SubListviewItems = InitializeNetshInterfaceAddInterfaceData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(1).NameText = "DeleteInterface"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(1).Switch = "delete interface"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(1).SyntaxID = 3
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(1).Index = 1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems = InitializeNetshInterfaceDeleteInterfaceData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(2).NameText = "Dump"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(2).Switch = "dump"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(2).SyntaxID = 3
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(2).Index = 2
        ' Dump is flagged to run on double click, but it still gets its own child list below.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(2).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(2).SubListviewItems = InitializeNetshInterfaceDumpData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).NameText = "IP"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).Switch = "IP"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).SyntaxID = 3
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(3).Index = 3
        ' No SubListviewItems is assigned for this entry in this function; only the IP initializer
        ' is called. The call comes after the entry's name, switch and index are already set.
        Netsh_Interface_ip_Declarations.InitializeNetshInterfaceIPData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).NameText = "IPv6"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).Switch = "ipv6"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SyntaxID = 3
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).Index = 4
        ' As with IP, this entry gets only a call here and no SubListviewItems assignment.
        IPv6.InitializeNetshInterfaceIPv6Data()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).NameText = "PortProxy"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).Switch = "portproxy"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SyntaxID = 3
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).Index = 5
        ' PortProxy follows the same pattern as IP and IPv6: a call with no child list assigned in
        ' this function.
        PortProxy.InitializeNetshInterfacePortProxyData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(6).NameText = "Reset"
        ' Switch holds two words, reset all, while the label is just Reset.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(6).Switch = "reset all"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(6).SyntaxID = 3
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(6).Index = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(6).ExecuteOnDBLClick = True
        ' Reset is marked as a leaf and gets no child list or initializer call, unlike the other
        ' eight entries.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(6).IsLeaf = True

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(7).NameText = "Set"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(7).Switch = "set"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(7).SyntaxID = 3
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(7).Index = 7
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(7).SubListviewItems = InitializeNetshInterfaceSetData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(8).NameText = "Show"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(8).Switch = "show"
        ' SyntaxID is 3 for all nine entries at this level.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(8).SyntaxID = 3
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(8).Index = 8
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(8).SubListviewItems = InitializeNetshInterfaceShowData()

    End Function

End Module
