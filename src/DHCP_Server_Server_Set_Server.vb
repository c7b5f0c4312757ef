' Populates child slot 12 of the shared command tree with the two entries for the DHCP server set
' server command: the target name or address and the help switch. The first With block sizes and
' flags the node before the second fills it, because its ReDim clears any earlier entries.
Option Compare Text
Option Explicit On

Module DHCP_Server_Server_Set_Server
    Public Function InitializeNetshDHCPServerServerSetServerData() As Form1.MyListviewItemsStruct

        ' Each step of this path indexes into an existing level, so those levels must already be
        ' allocated before this runs.
        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(12).SubListviewItems

            .Count = 2
            ReDim .Item(1)

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh DHCP Server Set Server"
        End With

        '###################################################################################################
        'netsh dhcp server Set server <ServerName/IPAddress>
        '###################################################################################################
        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(12).SubListviewItems

            ' A nested With sets the single argument's fields without repeating .Item(0); only
            ' this entry sets Flag4.
            With .Item(0)
                '1
                .Index = 0
                .NameText = "ServerName/IPAddress"
                .InputControlType = InputControlTypeEnum.TextBox
                .IsRequired = True
                .QuoteIfSpace = True
                .Flag4 = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 0
                '###########################################################
            End With
            .Item(1).Index = 1
            .Item(1).NameText = "Help"
            .Item(1).Switch = "/?"
            .Item(1).ExecuteOnDBLClick = True
            .Item(1).PermanentBgColor = globalHelpItemBackgroundColor_
            .Item(1).IsHelpItem = True
            .Item(1).SyntaxID = 7
        End With
    End Function
End Module
