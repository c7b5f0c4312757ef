''' <summary>
''' Fills the Show PrefixPolicy node, slot 9 of the list reached by Item(7), Item(3), Item(4),
''' Item(9) in the shared command tree, with a Store chooser and a Help entry. The first With block
''' allocates and flags the node's item list. The second walks the same path and fills each slot, so
''' the allocation has to come first or there would be no slots to write.
''' </summary>
Module IPv6_IPv6_Show_PrefixPolicy

#Region "Initialize Netsh Interface Netsh Interface IPv6 Show Prefixpolicy SubListview Data"
    Public Function InitializeNetshInterfaceIPv6IPv6ShowPrefixPolicyData() As Form1.MyListviewItemsStruct

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems
            ' Keep this count equal to the array length below: New ...(1) {} has an upper bound of
            ' 1, which gives two slots.
            .Item(9).SubListviewItems.Count = 2 'Set The Number Of Items In The Control's Listview

            .Item(9).SubListviewItems.Item = New Form1.MyListviewItemStruct(1) {}

            .Item(9).SubListviewItems.ExtractDataOfSelectedItemOnly = False
            .Item(9).SubListviewItems.IsEndOfBranch = True
            .Item(9).SubListviewItems.CurrentlySelectedItem = -1 'Set Currently Selected Item To null Item
            .Item(9).SubListviewItems.ParentName = "Netsh Interface IPv6 Show PrefixPolicy"
        End With

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(9).SubListviewItems
            'Nullify Default Listview Item Containers
            .Item(0) = Nothing
            .Item(1) = Nothing

            'Populate Default Data In Listview Item Container
            With .Item(0)
                .Index = 0
                .NameText = "Store"
                .Switch = "store="

                .InputControlType = 4
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_

                .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
                .ComboBoxItems.Count = 2

                ' Each choice pairs the text shown to the user with the value that goes with
                ' store=, here active or persistent.
                .ComboBoxItems.Item(0).NameText = "Show information in Stack (Default)"
                .ComboBoxItems.Item(0).Switch = "active"
                .ComboBoxItems.Item(1).NameText = "Show Persistent Information"
                .ComboBoxItems.Item(1).Switch = "persistent"

                .SyntaxID = 7
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                ' SyntaxID climbs by one per entry in list order, 7 then 8.
                .SyntaxID = 8
            End With
        End With

    End Function
#End Region

End Module
