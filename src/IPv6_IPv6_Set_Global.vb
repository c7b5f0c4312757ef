''' <summary>
''' Fills the shared NetCommandsVirtualListviewTree_ branch at path 7, 3, 4, 8, 1 with the six
''' parameter rows offered for "Netsh Interface IPv6 Set Global": four rows with no choice list, a
''' store choice and a help row. It edits that branch in place through a With block, so the parent
''' branches along the path must already exist when it is called. The layout mirrors the Set Address
''' and Set Interface modules, which fill positions 0 and 2 under the same parent.
''' </summary>
Module IPv6_IPv6_Set_Global

#Region "Netsh_Interface_IPv6_IPv6_Set_Global"
    'Netsh_Interface_IPv6_IPv6_Set_Global
    Function InitializeNetshInterfaceIPv6IPv6SetGlobalData() As Form1.MyListviewItemsStruct

        Dim myItemsStruct As Form1.MyListviewItemsStruct
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(1).SubListviewItems
            .Count = 6
            ' With Count 6 the upper bound is 5, giving slots 0 to 5, one per row below, each with
            ' a matching Index.
            ReDim .Item(.Count - 1)

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh Interface IPv6 Set Global"

            .Item(0) = New Form1.MyListviewItemStruct
            With .Item(0)
                .Index = 0
                .NameText = "DefaultHopLimit"
                ' Label and switch are stored separately, so the NameText DefaultHopLimit can
                ' differ from the switch text held here.
                .Switch = "defaultcurhoplimit="
                .InputControlType = 1
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            .Item(1) = New Form1.MyListviewItemStruct
            With .Item(1)
                .Index = 1
                .NameText = "NeighborCacheLimit"
                .Switch = "neighborcachelimit="
                .InputControlType = 1
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                ' Setting IsRequired to False repeats the default of the freshly created
                ' structure, so none of the six rows in this branch is marked required.
                .IsRequired = False
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            .Item(2) = New Form1.MyListviewItemStruct
            With .Item(2)
                .Index = 2
                .NameText = "RouteCacheLimit"
                .Switch = "routecachelimit="
                .InputControlType = 1
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With

            .Item(3) = New Form1.MyListviewItemStruct
            With .Item(3)
                .Index = 3
                .NameText = "ReassemblyLimit"
                .Switch = "reassemblylimit="
                .InputControlType = 1
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 10
            End With

            .Item(4) = New Form1.MyListviewItemStruct
            With .Item(4)
                .Index = 4
                .NameText = "Store"
                .Switch = "store="
                .InputControlType = 4
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' Two elements (indices 0 and 1) match the Count of 2; the same active/persistent
                ' pair appears in the Set Address and Set Interface store rows.
                .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
                .ComboBoxItems.Count = 2

                .ComboBoxItems.Item(0).NameText = "Until Next Boot (Active)"
                .ComboBoxItems.Item(0).Switch = "active"

                .ComboBoxItems.Item(1).NameText = "Persistent"
                .ComboBoxItems.Item(1).Switch = "persistent"

                .SyntaxID = 11
            End With

            .Item(5) = New Form1.MyListviewItemStruct
            With .Item(5)
                .Index = 5
                .NameText = "Help"
                .Switch = "/?"
                ' The help row sets no InputControlType, quoting or concatenation flags, so those
                ' keep their defaults; it is told apart by IsHelpItem and its own background
                ' colour.
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 12
            End With
        End With
        Return myItemsStruct
    End Function
#End Region 'Netsh_Interface_IPv6_IPv6_Set_Global

End Module
