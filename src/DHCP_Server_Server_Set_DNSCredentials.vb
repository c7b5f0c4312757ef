Option Compare Text
Option Explicit On

Module DHCP_Server_Server_Set_DNSCredentials
    Public Function InitializeNetshDHCPServerServerSetDNSCredentialsData() As Form1.MyListviewItemsStruct
        ' This path is the tree slot for the DNSCredentials command. The sibling set commands use
        ' slots 11 to 14 under the same parent, so changing an index here points at another
        ' command.
        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(10).SubListviewItems
            .Count = 4
            ' ReDim without Preserve drops any earlier entries, so this block has to run before
            ' the items are filled. Upper bound 3 gives four slots, matching Count.
            ReDim .Item(3)

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' -1 lies below every valid index (0 to 3), so no entry starts selected.
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh DHCP Server Set DNSCredentials"

        End With

        'NETSH DHCP Server server Set DNSCredentials  outstring <credentials username domain [password]>
        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(10).SubListviewItems

            'the username for which the DNS server credentials are to be set. If you are using domain credentials, specify the username in the form domain\username. 
            'Otherwise, specify .\username for local credentials
            .Item(0).Index = 0
            .Item(0).NameText = "UserName"
            .Item(0).InputControlType = InputControlTypeEnum.TextBox
            .Item(0).IsRequired = True
            .Item(0).QuoteIfSpace = True
            .Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(0).SyntaxID = 6

            'the DNS domain for which the DNS server credentials are being set. This can be either the fully qualified domain name or the NETBIOS name.
            .Item(1).Index = 1
            .Item(1).NameText = "Domain"
            .Item(1).InputControlType = InputControlTypeEnum.TextBox
            .Item(1).IsRequired = True
            .Item(1).QuoteIfSpace = True
            .Item(1).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(1).SyntaxID = 7

            'the password associated with the DNS username.
            .Item(2).Index = 2
            .Item(2).NameText = "Password"
            .Item(2).InputControlType = InputControlTypeEnum.TextBox
            .Item(2).IsRequired = False
            .Item(2).QuoteIfSpace = True
            .Item(2).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(2).SyntaxID = 8

            .Item(3).Index = 3
            ' Help takes the last slot and carries the /? switch instead of a typed value.
            .Item(3).NameText = "Help"
            .Item(3).Switch = "/?"
            .Item(3).ExecuteOnDBLClick = True
            .Item(3).PermanentBgColor = globalHelpItemBackgroundColor_
            .Item(3).IsHelpItem = True
            .Item(3).SyntaxID = 9


        End With

    End Function

End Module
