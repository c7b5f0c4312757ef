' Fills the four-entry child list of the tree node reached through Item(7), Item(4), Item(1),
' Item(1) of the shared NetCommandsVirtualListviewTree_ with the All, MMPolicy, QMPolicy and Rule
' choices. The list array is allocated first. Each entry then gets its name, switch, SyntaxID and
' index. For the three entries other than All, the initializer that builds that entry's own
' children is called right after the entry is set. All state lives in the global tree, so the
' nested calls depend on this list's array already existing.
Option Compare Text


Module IPSecurity_Dynamic_Delete

    Public Function InitializeNetshIPSecurityDynamicDeleteData() As Form1.MyListviewItemsStruct

        ' The bound 3 gives four slots, 0 to 3, which must agree with the Count of 4 on the next
        ' line. The nested initializers below index into this array, so it has to exist before
        ' they run.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item = New Form1.MyListviewItemStruct(3) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Count = 4


        ' This list of subcommands is set to True, while the Rule parameter list below sets the
        ' same flag to False.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        ' -1 lies outside the valid slots 0..3, so the list starts with no entry selected.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.ParentName = "Netsh IPSecurity Dynamic Delete"

        ' All is the only entry here marked IsLeaf and ExecuteOnDBLClick, and no initializer is
        ' called for it. The other three entries get children from the calls that follow them.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).NameText = "All"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).Switch = "all"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).SyntaxID = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).Index = 0
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).IsLeaf = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(1).NameText = "MMPolicy"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(1).Switch = "mmpolicy"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(1).SyntaxID = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(1).Index = 1


        ' Called only after slot 1 has its name, switch, SyntaxID and index, the same pattern used
        ' for the QMPolicy and Rule calls below.
        InitializeNetshIPSecurityDynamicDeleteMMPolicyData()


        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).NameText = "QMPolicy"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).Switch = "qmpolicy"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).SyntaxID = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(2).Index = 2

        InitializeNetshIPSecurityDynamicDeleteQMPolicyData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(3).NameText = "Rule"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(3).Switch = "rule"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(3).SyntaxID = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(3).Index = 3

        ' InitializeNetshIPSecurityDynamicDeleteRuleData writes Count and a new array into
        ' Item(3).SubListviewItems of this very list, so it must run after the allocation at the
        ' top. It leaves the Rule fields set just above untouched.
        InitializeNetshIPSecurityDynamicDeleteRuleData()

    End Function

End Module
