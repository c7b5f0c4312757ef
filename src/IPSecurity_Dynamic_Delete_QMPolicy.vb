' Fills the two-entry leaf list for Netsh IPSecurity Dynamic Delete QMPolicy in
' NetCommandsVirtualListviewTree_ with a required name parameter at slot 0 and a help entry at
' slot 1, each written to the slot matching its Index.
Option Compare Text

Module IPSecurity_Dynamic_Delete_QMPolicy

#Region "Netsh -> IPSecurity -> Dynamic -> Delete QMPolicy"
    Function InitializeNetshIPSecurityDynamicDeleteQMPolicyData() As Form1.MyListviewItemsStruct

        ' The last index, 2, selects the QMPolicy child of the Dynamic Delete node, next to
        ' MMPolicy at slot 1. Count 2 matches the ReDim upper bound 1 plus one.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems
            .Count = 2
            ReDim .Item(1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' -1 is outside slots 0 and 1, so neither entry starts out selected.
            .CurrentlySelectedItem = -1

            'The title of the listview that holds this listview item.
            .ParentName = "Netsh IPSecurity Dynamic Delete QMPolicy"
        End With 'NetCommandsVirtualListviewTree_

        Dim helpItem, nameItem As Form1.MyListviewItemStruct

        nameItem = New Form1.MyListviewItemStruct
        With nameItem
            .Index = 0
            .NameText = "Name"
            ' The trailing '=' lets the entered name follow the switch directly. IsRequired marks
            ' it as mandatory, while the help entry below leaves it unset.
            .Switch = "name="
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0) = nameItem

        helpItem = New Form1.MyListviewItemStruct
        With helpItem
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_

            'Flags
            .IsHelpItem = True
            ' SyntaxID repeats 7 and 8 from the Delete MMPolicy list, since these IDs are only set
            ' per list here.
            .SyntaxID = 8
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1) = helpItem

    End Function 'Netsh -> IPSecurity -> Dynamic -> Delete QMPolicy
#End Region

End Module
