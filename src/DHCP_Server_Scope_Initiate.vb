' Fills one branch of the shared NetCommandsVirtualListviewTree_, the node reached by indices 7,
' 1, 2, 7 and 3, with a single Reconcile entry that owns its own two-item child list (Fix and
' Help). The function writes straight into the shared tree, so every node on that index path must
' already exist when it runs. Positions are written as one-based numbers minus one, so "2 - 1" is
' the zero-based slot 1. Option Compare Text makes string comparisons in this module
' case-insensitive.
Option Compare Text

Module DHCP_Server_Scope_Initiate

    Function InitializeNetshDHCPServerScopeInitiateData() As Form1.MyListviewItemsStruct

        ' Count is kept equal to the array length: 1 here, matching the ReDim to upper bound 1 - 1
        ' = 0, which yields exactly one slot.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(3).SubListviewItems.Count = 1

        ' ReDim without Preserve discards whatever items this list held, so running the function
        ' again rebuilds the branch from scratch.
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(1 - 1)

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(3).SubListviewItems.ExtractDataOfSelectedItemOnly = True

        ' False at this level because its one entry, Reconcile, has a child list below it, and
        ' that child list is the one marked as end of branch.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(3).SubListviewItems.IsEndOfBranch = False

        ' -1 starts the list with no item selected.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(3).SubListviewItems.CurrentlySelectedItem = -1

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(3).SubListviewItems.ParentName = "Netsh DHCP Server Scope Initiate"

        Dim dhcp_server__scope__initiate As New Form1.MyListviewItemStruct
        With dhcp_server__scope__initiate
            .Index = 1 - 1
            .NameText = "Reconcile"
            .Switch = "reconcile"
            .ExecuteOnDBLClick = True
            .SyntaxID = 7
            ' Two children, Fix and Help, so the ReDim to upper bound 2 - 1 gives slots 0 and 1 to
            ' match.
            .SubListviewItems.Count = 2
            ReDim .SubListviewItems.Item(2 - 1)
            .SubListviewItems.ExtractDataOfSelectedItemOnly = False
            .SubListviewItems.IsEndOfBranch = True
            .SubListviewItems.CurrentlySelectedItem = -1
            .SubListviewItems.ParentName = "Netsh DHCP Server Scope Initiate Reconcile"
            Dim fix As New Form1.MyListviewItemStruct
            With fix
                .Index = 1 - 1
                .NameText = "Fix"
                .Switch = "fix"
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With
            .SubListviewItems.Item(1 - 1) = fix

            Dim help8 As New Form1.MyListviewItemStruct
            With help8
                .Index = 2 - 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 10
            End With
            .SubListviewItems.Item(2 - 1) = help8
        End With

        ' The parent entry is stored into slot 0 only after its child list has been filled inside
        ' the With block above.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(1 - 1) = dhcp_server__scope__initiate


    End Function

End Module
