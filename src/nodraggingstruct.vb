''' <summary>
''' Builds fixed nodes of the global NetCommandsVirtualListviewTree_ for netsh DHCP server delete
''' commands and for netsh diagnostics connect and ping commands. Each function writes its node in
''' place by walking a hard-coded chain of SubListviewItems indices. Menu initializers size their
''' item array, fill each entry's text, switch and index, then call the initializer of the list that
''' sits under that entry. Leaf lists mark themselves as the end of a branch and describe each
''' argument plus a trailing "/?" help entry. A parent must run before its children, because the
''' children index into the array the parent sizes.
''' </summary>
Module NETSH_DHCP_Server_Server_Delete_Scope
    Public Function InitializeNetshDHCPServerServerDeleteScopeData() As Form1.MyListviewItemsStruct
        ' The path ends at element 5 of the delete menu's array, which
        ' NETSH_DHCP_Server_Server_Delete sizes and labels "Scope" before calling this function;
        ' run on its own first, the path would reach into an array not yet sized.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems
            ' Count must match the ReDim below: with 3, ReDim .Item(2) yields indices 0 to 2.
            .Count = 3
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' -1 points at no existing entry, since item indices start at 0.
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh DHCP Server Delete Scope"
            ' ReDim without Preserve discards any earlier entries, so a repeated call rebuilds
            ' this list from scratch.
            ReDim .Item(.Count - 1)
            With .Item(0)
                .Index = 0
                .NameText = "ScopeAddress"
                .InputControlType = 1
                .IsRequired = True
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With
            With .Item(1)
                .Index = 1
                .NameText = "ForceFlag"
                .IsRequired = True
                .InputControlType = 4
                .SyntaxID = 7
                ' The combo list gets two slots from ReDim .Item(1), matching Count = 2; each slot
                ' pairs a display name with an upper-case Switch value.
                With .ComboBoxItems
                    ReDim .Item(1)
                    .Count = 2
                    .Item(0).NameText = "DHCPNoForce"
                    .Item(0).Switch = "DHCPNOFORCE"
                    .Item(1).NameText = "DHCPFullForce"
                    .Item(1).Switch = "DHCPFULLFORCE"
                End With
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            End With
            ' In every leaf list here the help entry comes last, carries the "/?" switch and its
            ' own background colour, and takes the SyntaxID after the arguments' (8 after 6 and
            ' 7).
            With .Item(2)
                .Index = 2
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .IsHelpItem = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .SyntaxID = 8
            End With
        End With
    End Function
End Module


Module NETSH_DHCP_Server_Server_Delete_Superscope
    Public Function InitializeNetshDHCPServerServerDeleteSuperscopeData() As Form1.MyListviewItemsStruct
        ' Element 6 of the delete menu, labelled "SuperScope" by the parent, receives this
        ' two-entry list of one required name argument and the help entry.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(6).SubListviewItems
            .Count = 2
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh DHCP Server Delete Superscope"
            ReDim .Item(.Count - 1)
            With .Item(0)
                .Index = 0
                .NameText = "Name"
                .InputControlType = 1
                .IsRequired = True
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With
            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .IsHelpItem = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .SyntaxID = 7
            End With
        End With
    End Function
End Module


Module NETSH_DHCP_Server_Server_Delete
    Public Function InitializeNetshDHCPServerServerDeleteData() As Form1.MyListviewItemsStruct
        ' The delete menu's seven entries are sized here, and entries 5 and 6 are the nodes the
        ' Scope and Superscope initializers above fill.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems
            ' The ReDim must precede every child call below, because each child writes into
            ' .Item(k).SubListviewItems of this array; sizing it afterwards without Preserve would
            ' erase what the children built.
            ReDim .Item(6)
            .Count = 7
            ' Unlike the leaf lists, this menu extracts data only from its selected entry and is
            ' not marked as an end of branch.
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            With .Item(0)
                .NameText = "Class"
                .Switch = "Class"
                .SyntaxID = 5
            End With
            .Item(0).Index = 0
            ' Each entry is labelled before its child initializer runs, and the child's path index
            ' matches the entry's position, e.g. Scope at 5 and SuperScope at 6.
            NETSH_DHCP_Server_Server_Delete_Class.InitializeNetshDHCPServerServerDeleteClassData()
            With .Item(1)
                .NameText = "DNSCredentials"
                .Switch = "dnscredentials"
                .SyntaxID = 5
            End With
            .Item(1).Index = 1
            NETSH_DHCP_Server_Server_Delete_dnscredentials.InitializeNetshDHCPServerServerDeletednscredentialsData()
            With .Item(2)
                .NameText = "MScope"
                .Switch = "MScope"
                .SyntaxID = 5
            End With
            .Item(2).Index = 2
            NETSH_DHCP_Server_Server_Delete_MScope.InitializeNetshDHCPServerServerDeleteMScopeData()
            With .Item(3)
                .NameText = "OptionDefinition"
                .Switch = "OptionDef"
                .SyntaxID = 5
            End With
            .Item(3).Index = 3
            NETSH_DHCP_Server_Server_Delete_OptionDef.InitializeNetshDHCPServerServerDeleteOptionDefinitionData()
            With .Item(4)
                .NameText = "OptionValue"
                .Switch = "OptionValue"
                .SyntaxID = 5
            End With
            .Item(4).Index = 4
            NETSH_DHCP_Server_Server_Delete_OptionValue.InitializeNetshDHCPServerServerDeleteOptionValueData()
            With .Item(5)
                .NameText = "Scope"
                .Switch = "Scope"
                .SyntaxID = 5
            End With
            .Item(5).Index = 5
            NETSH_DHCP_Server_Server_Delete_Scope.InitializeNetshDHCPServerServerDeleteScopeData()
            With .Item(6)
                .NameText = "SuperScope"
                .Switch = "SuperScope"
                .SyntaxID = 5
            End With
            .Item(6).Index = 6
            NETSH_DHCP_Server_Server_Delete_Superscope.InitializeNetshDHCPServerServerDeleteSuperscopeData()
        End With
    End Function
End Module


Module Diagnostics_Connect_IPHost
    Public Function InitializeNetshDiagnosticsConnectIPHostData() As Form1.MyListviewItemsStruct
        ' Element 1 of the connect menu; the parent's "IPHost" entry calls this from inside its
        ' own With block.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems
            .Count = 3
            ' ReDim uses a literal upper bound of 2, which gives the three slots Count claims; a
            ' change to one must be mirrored in the other.
            ReDim .Item(2)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh Diagnostics Connect IPHost"
            With .Item(0)
                .Index = 0
                .NameText = "Host"
                .IsRequired = True
                .InputControlType = 1
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 5
            End With
            With .Item(1)
                .Index = 1
                .NameText = "Port"
                .IsRequired = True
                .InputControlType = 1
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With
            With .Item(2)
                .Index = 2
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 7
            End With
        End With
    End Function
End Module


Module Diagnostics_Connect
    Public Function InitializeNetshDiagnosticsConnectData() As Form1.MyListviewItemsStruct
        ' Of the four entries only IPHost has a child list; the other three are flagged IsLeaf and
        ' ExecuteOnDBLClick and get no initializer call.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems
            ReDim .Item(3)
            .Count = 4
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh Diagnostics Connect"
            With .Item(0)
                .NameText = "IEProxy"
                .Switch = "ieproxy"
                .SyntaxID = 4
                .Index = 0
                .ExecuteOnDBLClick = True
                .IsLeaf = True
            End With
            With .Item(1)
                .NameText = "IPHost"
                .Switch = "iphost"
                .SyntaxID = 5
                .Index = 1
                ' The call sits inside With .Item(1) but reaches the same element through the full
                ' global path, so it does not depend on the With context.
                Diagnostics_Connect_IPHost.InitializeNetshDiagnosticsConnectIPHostData()
            End With
            With .Item(2)
                .NameText = "Mail"
                .Switch = "mail"
                .SyntaxID = 4
                .Index = 2
                .ExecuteOnDBLClick = True
                .IsLeaf = True
            End With
            With .Item(3)
                .NameText = "News"
                .Switch = "news"
                .SyntaxID = 4
                .Index = 3
                .ExecuteOnDBLClick = True
                .IsLeaf = True
            End With
        End With
    End Function
End Module


Module Diagnostics_Ping_Adapter
    Public Function InitializeNetshDiagnosticsPingAdapterData() As Form1.MyListviewItemsStruct
        ' Element 1 of the list at item 3 under the diagnostics node; its single argument, unlike
        ' those of the other leaf lists here, is not marked IsRequired.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(1).SubListviewItems
            .Count = 2
            ReDim .Item(1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh Diagnostics Ping Adapter"
            With .Item(0)
                .Index = 0
                .NameText = "Adapter"
                .InputControlType = 1
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 5
            End With
            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 6
            End With
        End With
    End Function
End Module
