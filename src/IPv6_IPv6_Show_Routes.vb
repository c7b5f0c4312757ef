''' <summary>
''' Builds the Show Routes node, slot 11 under the same parent as the PrefixPolicy and Privacy
''' nodes, with three entries: a Level chooser, a Store chooser and a Help item. The first With
''' block sizes the node to three items and flags it as the end of its branch. The second fills the
''' slots in index order using the array made there, and each entry's Index equals its array
''' position.
''' </summary>
Module IPv6_IPv6_Show_Routes

#Region "Initialize Netsh Interface Netsh Interface IPv6 Show Routes SubListview Data"
    Public Function InitializeNetshInterfaceIPv6IPv6ShowRoutesData() As Form1.MyListviewItemsStruct

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems
            ' Three items need an array with an upper bound of 2, since VB array bounds are
            ' inclusive: slots 0, 1 and 2.
            .Item(11).SubListviewItems.Count = 3 'Set The Number Of Items In The Control's Listview

            .Item(11).SubListviewItems.Item = New Form1.MyListviewItemStruct(2) {}

            .Item(11).SubListviewItems.ExtractDataOfSelectedItemOnly = False
            .Item(11).SubListviewItems.IsEndOfBranch = True
            .Item(11).SubListviewItems.CurrentlySelectedItem = -1 'Set Currently Selected Item To null Item
            .Item(11).SubListviewItems.ParentName = "Netsh Interface IPv6 Show Routes"
        End With

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(11).SubListviewItems
            'Nullify Default Listview Item Containers
            .Item(0) = Nothing
            .Item(1) = Nothing
            .Item(2) = Nothing

            'Populate Default Data In Listview Item Container
            With .Item(0)
                .Index = 0
                .NameText = "Level"
                .Switch = "level="

                .InputControlType = 4
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_

                .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
                .ComboBoxItems.Count = 2

                ' Level offers normal or verbose as the value that goes with level=.
                .ComboBoxItems.Item(0).NameText = "Normal"
                .ComboBoxItems.Item(0).Switch = "normal"
                .ComboBoxItems.Item(1).NameText = "Verbose"
                .ComboBoxItems.Item(1).Switch = "verbose"

                .SyntaxID = 7
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Store"
                .Switch = "store="

                .InputControlType = 4
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_

                ' Each chooser gets its own combo array, and a bound of 1 gives the two store
                ' choices, active and persistent.
                .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
                .ComboBoxItems.Count = 2

                .ComboBoxItems.Item(0).NameText = "Show information in Stack (Default)"
                .ComboBoxItems.Item(0).Switch = "active"
                .ComboBoxItems.Item(1).NameText = "Show Persistent Information"
                .ComboBoxItems.Item(1).Switch = "persistent"

                ' SyntaxID follows list order, 7, 8, 9, so Store takes 8 here where it took 7 in
                ' the two-entry commands.
                .SyntaxID = 8
            End With

            With .Item(2)
                .Index = 2
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                ' Help is last here too and is set to run on double-click with the /? switch.
                .SyntaxID = 9
            End With
        End With

    End Function
#End Region

End Module
