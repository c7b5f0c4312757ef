' Fills the six command entries (add, delete, dump, initiate, set, show) under the Netsh DHCP
' Server Scope node of the shared command tree. After writing each entry's fields it calls that
' entry's own initializer, so the array must already be sized when each child initializer runs.
Option Compare Text

Module DHCP_Server_Scope

    Public Function InitializeNetshDHCPDHCPServerScopeData() As Form1.MyListviewItemsStruct
        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems
            ' ReDim without Preserve replaces the array with indices 0 to 5, so it must run before
            ' the child initializers below, which write into these elements; Count = 6 has to
            ' match that upper bound plus one.
            ReDim .Item(5)
            .Count = 6
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh DHCP Server Scope"

            With .Item(0)
                .NameText = "Add"
                .Switch = "add"
                .SyntaxID = SyntaxId.Group0Command
                .Index = 0
            End With

            DHCP_Server_Scope_Add.InitializeNetshDHCPServerScopeAddData()

            With .Item(1)
                .NameText = "Delete"
                .Switch = "delete"
                .SyntaxID = SyntaxId.Group0Command
                .Index = 1
            End With

            DHCP_Server_Scope_Delete.InitializeNetshDHCPServerScopedeleteData()

            With .Item(2)
                .NameText = "Dump"
                .Switch = "dump"
                .SyntaxID = SyntaxId.Group1Command
                .Index = 2
                ' Dump is the only entry at this level flagged to run on double-click.
                .ExecuteOnDBLClick = True
            End With

            DHCP_Server_Scope_Dump.InitializeNetshDHCPServerScopeDumpData()

            With .Item(3)
                .NameText = "Initiate"
                .Switch = "initiate"
                .SyntaxID = SyntaxId.Group0Command
                .Index = 3
            End With

            DHCP_Server_Scope_Initiate.InitializeNetshDHCPServerScopeInitiateData()

            With .Item(4)
                .NameText = "Set"
                .Switch = "set"
                .SyntaxID = SyntaxId.Group0Command
                .Index = 4
            End With

            DHCP_Server_Scope_Set.InitializeNetshDHCPServerScopeSetData()

            With .Item(5)
                .NameText = "Show"
                .Switch = "show"
                .SyntaxID = SyntaxId.Group0Command
                .Index = 5
            End With

            DHCP_Server_Scope_Show.InitializeNetshDHCPServerScopeShowData()
        End With

    End Function


End Module
