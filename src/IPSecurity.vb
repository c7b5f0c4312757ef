''' <summary>
''' Fills the third level of the shared command tree, under entry 7 and child 4, with three IP
''' security entries: Dump, Dynamic and Static. The entries are written straight into
''' NetCommandsVirtualListviewTree_ rather than built in a local value. Dump and Static get their
''' own child lists from separate builder functions. Those builders run from inside this one, so
''' they must be reachable whenever it is called.
''' </summary>
Module IPSecurity

    ''' <summary>
    ''' Writes the IP security submenu in place at
    ''' NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4), so those levels must exist
    ''' first.
    ''' </summary>
    Public Function InitializeNetshIPSecurityData() As Form1.MyListviewItemsStruct
        ' Upper bound 2 gives three slots, 0 to 2, which is why Count is set to 3 on the next
        ' line. Assigning a new array replaces any entries already under this node, so a second
        ' call rebuilds the node from scratch.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item = New Form1.MyListviewItemStruct(2) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Count = 3
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        ' -1 falls outside the valid slots 0 to 2, so no entry counts as selected until one is
        ' chosen.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.CurrentlySelectedItem = -1

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(0).NameText = "Dump"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(0).Switch = "dump"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(0).SyntaxID = 3

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(0).Index = 0
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(0).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems = InitializeNetshIPSecurityDumpData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).NameText = "Dynamic"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).Switch = "dynamic"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SyntaxID = 3
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).Index = 1
        InitializeNetshIPSecurityDynamicData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(2).NameText = "Static"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(2).Switch = "static"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(2).SyntaxID = 3
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(2).Index = 2

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems = InitializeNetshIPSecurityStaticData()

    End Function
End Module
