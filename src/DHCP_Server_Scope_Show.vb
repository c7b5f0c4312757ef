' Fills the nine subcommands of Netsh DHCP Server Scope Show, stored under element 5 of the scope
' node that DHCP_Server_Scope sizes before calling this. Five entries are marked as leaves and get
' no children. The other four are each followed by a call to their own initializer, and
' ReservedOptionValue's initializer writes into element 6 of the array sized here.
Option Compare Text

Module DHCP_Server_Scope_Show

    Public Function InitializeNetshDHCPServerScopeShowData() As Form1.MyListviewItemsStruct

        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(5).SubListviewItems
            ' Indices 0 to 8 give nine elements, matching Count = 9; this must come before the
            ' child initializers, because a later ReDim without Preserve would discard whatever
            ' they wrote.
            ReDim .Item(8)
            .Count = 9
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh DHCP Server Scope Show"

            With .Item(0)
                .NameText = "Clients"
                .Switch = "clients"
                .SyntaxID = SyntaxId.Group1Command
                .Index = 0
                .ExecuteOnDBLClick = True
            End With

            DHCP_Server_Scope_Show_Clients.InitializeNetshDHCPServerScopeShowClientsData()

            With .Item(1)
                .NameText = "ClientsV5"
                .Switch = "clientsv5"
                .SyntaxID = SyntaxId.Group1Command
                .Index = 1
                .ExecuteOnDBLClick = True
            End With

            DHCP_Server_Scope_Show_ClientsV5.InitializeNetshDHCPServerScopeShowClientsV5Data()

            With .Item(2)
                .NameText = "ExcludeRange"
                .Switch = "excluderange"
                .SyntaxID = SyntaxId.Group1Command
                .Index = 2
                .ExecuteOnDBLClick = True
                ' IsLeaf marks entries that have no child list, which is why no initializer call
                ' follows this one or the other leaf entries.
                .IsLeaf = True
            End With

            With .Item(3)
                .NameText = "IPRange"
                .Switch = "iprange"
                .SyntaxID = SyntaxId.Group1Command
                .Index = 3
                .ExecuteOnDBLClick = True
                .IsLeaf = True
            End With


            With .Item(4)
                .NameText = "OptionValue"
                .Switch = "optionvalue"
                .SyntaxID = SyntaxId.Group1Command
                .Index = 4
                .ExecuteOnDBLClick = True
            End With

            DHCP_Server_Scope_Show_OptionValue.InitializeNetshDHCPServerScopeShowOptionValueData()

            With .Item(5)
                .NameText = "ReservedIP"
                .Switch = "reservedip"
                .SyntaxID = SyntaxId.Group1Command
                .Index = 5
                .ExecuteOnDBLClick = True
                .IsLeaf = True
            End With

            With .Item(6)
                ' The displayed name is shortened while the switch keeps the full netsh word
                ' reservedoptionvalue; unlike every sibling at this level, this entry does not set
                ' ExecuteOnDBLClick.
                .NameText = "RsvOptValue"
                .Switch = "reservedoptionvalue"
                .SyntaxID = SyntaxId.Group1Command
                .Index = 6
            End With

            DHCP_Server_Scope_Show_ReservedOptionValue.InitializeNetshDHCPServerScopeShowReservedOptionValueData()

            With .Item(7)
                .NameText = "Scope"
                .Switch = "scope"
                ' Here the leaf flags are set before SyntaxID and Index; the order of assignments
                ' inside the With block has no effect on the result.
                .ExecuteOnDBLClick = True
                .IsLeaf = True

                .SyntaxID = SyntaxId.Group1Command
                .Index = 7
            End With

            With .Item(8)
                .NameText = "State"
                .Switch = "state"
                .SyntaxID = SyntaxId.Group1Command
                .Index = 8
                .ExecuteOnDBLClick = True
                .IsLeaf = True
            End With
        End With

    End Function

End Module
