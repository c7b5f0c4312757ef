' Builds the three-entry list under the Netsh IPSecurity Dynamic Add node of the shared
' NetCommandsVirtualListviewTree_, holding MMPolicy, QMPolicy and Rule. Each entry's fields are
' set first, and then its own module's initializer is called to build that entry's child list.
' Option Compare Text makes string comparisons in this module case-insensitive.
Option Compare Text

Module IPSecurity_Dynamic_Add

#Region "Netsh -> IPSecurity -> Dynamic -> Add"
    Function InitializeNetshIPSecurityDynamicAddData() As Form1.MyListviewItemsStruct

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems
            ' ReDim without Preserve discards any earlier slots and their child lists. It must
            ' therefore run before the three child initializers below. Count 3 matches the upper
            ' bound 2 plus one.
            ReDim .Item(2)
            .Count = 3
            .ExtractDataOfSelectedItemOnly = True
            ' -1 lies outside slots 0 to 2, so no entry starts out selected.
            .CurrentlySelectedItem = -1

            'The title of the listview that holds this listview item.
            .ParentName = "Netsh IPSecurity Dynamic Add"
        End With 'NetCommandsVirtualListviewTree_

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0)
            .NameText = "MMPolicy"
            .Switch = "mmpolicy"
            .SyntaxID = 6
            .Index = 0
        End With
        IPSecurity_Dynamic_Add_MMPolicy.InitializeNetshIPSecurityDynamicAddMMPolicyData()

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(1)
            .NameText = "QMPolicy"
            .Switch = "qmpolicy"
            .SyntaxID = 6
            .Index = 1
        End With
        IPSecurity_Dynamic_Add_QMPolicy.InitializeNetshIPSecurityDynamicAddQMPolicyData()

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(2)
            .NameText = "Rule"
            .Switch = "rule"
            .SyntaxID = 6
            .Index = 2
        End With
        IPSecurity_Dynamic_Add_Rule.InitializeNetshIPSecurityDynamicAddRuleData()

    End Function 'Netsh -> IPSecurity -> Dynamic -> Add
#End Region

End Module
