''' <summary>
''' Fills one leaf node of the shared command tree, child 12 under the path 7, 2, 4, with the
''' options offered for the "Netsh Diagnostics Show OS" command. The function first sizes and flags
''' the node. It then builds a Display item whose two combo choices each carry a switch, and a Help
''' item that carries the "/?" switch. Each item is stored at the slot equal to its Index. The
''' node's Count has to be set before the ReDim, because the array bound is taken from it.
''' </summary>
Module Diagnostics_Show_OS
    Function InitializeNetshDiagnosticsShowOSData() As Form1.MyListviewItemsStruct
        ' For Netsh Diagnostics Show OS
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(12).SubListviewItems.Count = 2
        ' With Count at 2 the upper bound is 1, which gives slots 0 and 1. Because there is no
        ' Preserve, ReDim discards anything the node held before.
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(12).SubListviewItems.Item(NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(12).SubListviewItems.Count - 1)
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(12).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ' Marks this node as the end of its branch; no deeper sub-items are set up below these
        ' two.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(12).SubListviewItems.IsEndOfBranch = True
        ' The node starts with no valid item selected, since -1 lies outside slots 0 and 1.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(12).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(12).SubListviewItems.ParentName = "Netsh Diagnostics Show OS"
        Dim lvis As Form1.MyListviewItemsStruct
        ' Display
        Dim lvi1 As New Form1.MyListviewItemStruct
        With lvi1
            .Index = 0
            .NameText = "Display"
            .InputControlType = 4
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' An upper bound of 1 gives two combo slots, which matches the Count of 2 set on the
            ' next line.
            ReDim .ComboBoxItems.Item(1)
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item(0).NameText = "Show All (Verbose Mode)"
            .ComboBoxItems.Item(0).Switch = "/v"
            .ComboBoxItems.Item(1).NameText = "Only Fields with Values (Property Mode)"
            .ComboBoxItems.Item(1).Switch = "/p"
            .SyntaxID = 5
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(12).SubListviewItems.Item(0) = lvi1
        ' Help
        Dim lvi2 As New Form1.MyListviewItemStruct
        With lvi2
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 6
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(12).SubListviewItems.Item(1) = lvi2
        Return lvis
    End Function
End Module
