''' <summary>
''' Fills leaf node 15 under the path 7, 2, 4 of the shared command tree for "Netsh Diagnostics Show
''' WINS". Unlike the OS, Test and Version nodes, it holds three items. The first is an Adapter
''' entry with its own input control type and no switch. The others are the Display combo offering
''' "/v" and "/p", and Help with "/?". Each item's Index equals its slot, and SyntaxID climbs 5, 6,
''' 7 in the same order. Count is set before the ReDim that derives the array bound from it.
''' </summary>
Module Diagnostics_Show_WINS
    Function InitializeNetshDiagnosticsShowWINSData() As Form1.MyListviewItemsStruct
        ' For Netsh Diagnostics Show WINS
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(15).SubListviewItems.Count = 3
        ' Count 3 gives an upper bound of 2, so the slots are 0, 1 and 2. Adding another item here
        ' means raising Count to match.
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(15).SubListviewItems.Item(NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(15).SubListviewItems.Count - 1)
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(15).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(15).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(15).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(15).SubListviewItems.ParentName = "Netsh Diagnostics Show WINS"
        Dim lvis As Form1.MyListviewItemsStruct

        ' Adapter
        Dim lvi0 As New Form1.MyListviewItemStruct
        With lvi0
            .Index = 0
            .NameText = "Adapter"
            ' Uses input control type 1 with no ComboBoxItems, unlike the Display item's type 4
            ' with its list of choices.
            .InputControlType = 1
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 5
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(15).SubListviewItems.Item(0) = lvi0

        ' Display
        Dim lvi1 As New Form1.MyListviewItemStruct
        With lvi1
            ' Display moves to Index 1 here because Adapter takes slot 0. Its Index is kept equal
            ' to the slot it is stored in.
            .Index = 1
            .NameText = "Display"
            .InputControlType = 4
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ReDim .ComboBoxItems.Item(1)
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item(0).NameText = "Show All (Verbose Mode)"
            .ComboBoxItems.Item(0).Switch = "/v"
            .ComboBoxItems.Item(1).NameText = "Only Fields with Values (Property Mode)"
            .ComboBoxItems.Item(1).Switch = "/p"
            .SyntaxID = 6
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(15).SubListviewItems.Item(1) = lvi1
        ' Help
        Dim lvi2 As New Form1.MyListviewItemStruct
        With lvi2
            .Index = 2
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            ' Help sits last, at Index 2 in slot 2, and its SyntaxID of 7 follows the Display
            ' item's 6.
            .SyntaxID = 7
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(15).SubListviewItems.Item(2) = lvi2
        Return lvis
    End Function
End Module
