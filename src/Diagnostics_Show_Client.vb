' Builds the three-entry list of the node at tree path 7, 2, 4, 2 and titles it "Netsh Diagnostics
' Show Client". Its layout matches Show Adapter entry for entry: a Client input in place of
' Adapter, a Display entry offering "/v" or "/p", and a Help entry, with SyntaxIDs 5 to 7. The
' list is marked IsEndOfBranch and starts with no selection (-1).
Option Compare Text

Imports CommandXpress.Form1
Imports CommandXpress.structures
Imports CommandXpress.Netcommands_Declaration

Module Diagnostics_Show_Client
    Function InitializeNetshDiagnosticsShowClientData() As MyListviewItemsStruct
        'indices need to be based on zero;
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Count = 3
        ' An upper bound of 2 gives slots 0 to 2, agreeing with the Count of 3 set just before;
        ' Count lives outside the Item array, so this ReDim leaves it as set.
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(2)
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.ParentName = "Netsh Diagnostics Show Client"

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(0)
            .Index = 0
            .NameText = "Client"
            ' The Client entry uses InputControlType 1 and has no ComboBoxItems, unlike Display
            ' below, which uses type 4.
            .InputControlType = 1
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 5
        End With


        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(1)
            .Index = 1
            .NameText = "Display"
            .InputControlType = 4
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' There are two option slots, 0 and 1, so Count is 2. The order of the options fixes
            ' which index maps to "/v" and which to "/p".
            ReDim .ComboBoxItems.Item(1)
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item(0).NameText = "Show All (Verbose Mode)"
            .ComboBoxItems.Item(0).Switch = "/v"
            .ComboBoxItems.Item(1).NameText = "Only Fields with Values (Property Mode)"
            .ComboBoxItems.Item(1).Switch = "/p"
            .SyntaxID = 6
        End With


        ' Help is the last entry and the only one in this list with a Switch and ExecuteOnDBLClick
        ' of its own.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(2)
            .Index = 2
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 7
        End With
    End Function
End Module
