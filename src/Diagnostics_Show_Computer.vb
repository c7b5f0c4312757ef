' Builds the two-entry list of the node at tree path 7, 2, 4, 3 and titles it "Netsh Diagnostics
' Show Computer". It has the same Display and Help entries, with SyntaxIDs 5 and 6, as Show All.
' The list is marked IsEndOfBranch and starts with no selection (-1).
Option Compare Text

Imports CommandXpress.Form1
Imports CommandXpress.structures
Imports CommandXpress.Netcommands_Declaration

Module Diagnostics_Show_Computer
    Function InitializeNetshDiagnosticsShowComputerData() As MyListviewItemsStruct
        'indices need to be based on zero;
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.Count = 2
        ' Only slots 0 and 1 exist, in line with a Count of 2; any assignment below that indexed
        ' past slot 1 would throw.
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.Item(1)
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.ParentName = "Netsh Diagnostics Show Computer"

        ' Display is entry 0 here because this list has no input entry ahead of it.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.Item(0)
            .Index = 0
            .NameText = "Display"
            .InputControlType = 4
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' Option index 0 maps to "/v" and index 1 to "/p"; the Count of 2 must track the ReDim
            ' bound of 1.
            ReDim .ComboBoxItems.Item(1)
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item(0).NameText = "Show All (Verbose Mode)"
            .ComboBoxItems.Item(0).Switch = "/v"
            .ComboBoxItems.Item(1).NameText = "Only Fields with Values (Property Mode)"
            .ComboBoxItems.Item(1).Switch = "/p"
            .SyntaxID = 5
        End With


        ' Help closes the list and uses the help background colour rather than the group one.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.Item(1)
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 6
        End With
    End Function
End Module
