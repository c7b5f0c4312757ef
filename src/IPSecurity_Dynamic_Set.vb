' Fills the four entries of a node that already sits in NetCommandsVirtualListviewTree_, reached
' through the fixed path 7, 4, 1, 3, with the Config, MMPolicy, QMPolicy and Rule branches. It
' calls the matching subitem initializer right after each entry is set. Unlike the Show lists, it
' builds nothing new: the With block writes into the tree in place.
Option Compare Text
Module IPSecurity_Dynamic_Set
    Public Function InitializeNetshIPSecurityDynamicSetData() As Form1.MyListviewItemsStruct
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4). _
                        SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems
            ' ReDim without Preserve replaces the array with slots 0 to 3, so Count must stay at
            ' 4.
            ReDim .Item(3)
            .Count = 4
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh IPSecurity Dynamic Set"

            .Item(0).NameText = "Config"
            .Item(0).Switch = "config"
            .Item(0).SyntaxID = 6
            .Item(0).Index = 0

            InitializeNetshIPSecurityDynamicSetConfigData() 'init set config subitems

            .Item(1).NameText = "MMPolicy"
            .Item(1).Switch = "mmpolicy"
            .Item(1).SyntaxID = 6
            .Item(1).Index = 1

            InitializeNetshIPSecurityDynamicSetMMPolicyData() 'init set mmpolicy subitems

            .Item(2).NameText = "QMPolicy"
            .Item(2).Switch = "qmpolicy"
            .Item(2).SyntaxID = 6
            .Item(2).Index = 2

            InitializeNetshIPSecurityDynamicSetQMPolicyData() 'init set qmpolicy subitems

            .Item(3).NameText = "Rule"
            .Item(3).Switch = "rule"
            .Item(3).SyntaxID = 6
            .Item(3).Index = 3

            InitializeNetshIPSecurityDynamicSetRuleData() 'init set rule subitems

        End With
    End Function
End Module
