''' <summary>
''' Fills leaf node 13 under the path 7, 2, 4 of the shared command tree with the choices for "Netsh
''' Diagnostics Show Test". The node is sized and flagged first. Then a Display item is built,
''' offering verbose or property output through the "/v" and "/p" switches, followed by a Help item
''' carrying "/?". Each item goes into the array slot equal to its Index. Count is assigned before
''' the ReDim because the array's upper bound is computed from it.
''' </summary>
Module Diagnostics_Show_Test
    Function InitializeNetshDiagnosticsShowTestData() As Form1.MyListviewItemsStruct
        ' For Netsh Diagnostics Show Test
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(13).SubListviewItems.Count = 2
        ' Count 2 becomes an upper bound of 1, so slots 0 and 1 exist for the Display and Help
        ' items. There is no Preserve, so earlier contents are dropped.
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(13).SubListviewItems.Item(NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(13).SubListviewItems.Count - 1)
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(13).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(13).SubListviewItems.IsEndOfBranch = True
        ' The node starts with nothing selected; -1 falls outside the valid slot range of 0 to 1.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(13).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(13).SubListviewItems.ParentName = "Netsh Diagnostics Show Test"
        Dim lvis As Form1.MyListviewItemsStruct
        ' Display
        Dim lvi1 As New Form1.MyListviewItemStruct
        With lvi1
            .Index = 0
            .NameText = "Display"
            .InputControlType = 4
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' Creates two combo entries, 0 and 1, each pairing a visible label with the switch it
            ' stands for, "/v" or "/p".
            ReDim .ComboBoxItems.Item(1)
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item(0).NameText = "Show All (Verbose Mode)"
            .ComboBoxItems.Item(0).Switch = "/v"
            .ComboBoxItems.Item(1).NameText = "Only Fields with Values (Property Mode)"
            .ComboBoxItems.Item(1).Switch = "/p"
            .SyntaxID = 5
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(13).SubListviewItems.Item(0) = lvi1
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
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(13).SubListviewItems.Item(1) = lvi2
        Return lvis
    End Function
End Module
