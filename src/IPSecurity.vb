Module IPSecurity

    ''' <summary>
    ''' Writes the IP security submenu in place at
    ''' NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4), so those levels must exist
    ''' first.
    ''' </summary>
    Public Function InitializeNetshIPSecurityData() As Form1.MyListviewItemsStruct
        ' This must run before any child is filled, because a new array replaces every entry and
        ' submenu set earlier. Upper bound 2 gives the three entries counted on the next line.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item = New Form1.MyListviewItemStruct(2) {}
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Count = 3
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.CurrentlySelectedItem = -1

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(0).NameText = "Dump"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(0).Switch = "dump"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(0).SyntaxID = 3

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(0).Index = 0
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(0).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems = InitializeNetshIPSecurityDumpData()

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).NameText = "Dynamic"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).Switch = "dynamic"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SyntaxID = 3
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).Index = 1
        ' The return value is discarded, so this function never assigns Item(1).SubListviewItems
        ' itself.
        InitializeNetshIPSecurityDynamicData()

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(2).NameText = "Static"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(2).Switch = "static"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(2).SyntaxID = 3
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(2).Index = 2

        ' Static's child list is assigned only after the array above exists.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems = InitializeNetshIPSecurityStaticData()

    End Function
End Module
