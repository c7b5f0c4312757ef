' Fills slot 6 (Item(7), Item(1), Item(2), Item(6) of NetCommandsVirtualListviewTree_) with two
' entries: MscopeName, which is required, and Help. It follows the pattern of the other node
' builders here: set Count, resize the Item array, set the node flags, then store each filled
' local at the slot equal to its Index. Option Compare Text gives case-insensitive string
' comparison in the module.
Option Compare Text

Module DHCP_Server_Server_Mscope

    Public Function InitializeNetshDHCPServerServerMscopeData() As Form1.MyListviewItemsStruct

        ' Count 2 matches the 0 To 1 ReDim on the next line; change both together.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Count = 2
        ' Without Preserve, any earlier contents of this node are discarded.
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(0 To 1)
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.IsEndOfBranch = True
        ' -1 sits outside slots 0 and 1, so no entry starts selected.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.ParentName = "Netsh DHCP Server Mscope"


        'MscopeNAme
        Dim MscopeNameSetting As New Form1.MyListviewItemStruct
        With MscopeNameSetting
            .Index = 0
            .NameText = "MscopeName"
            .InputControlType = 1
            .IsRequired = True
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' SyntaxID 5 then 7 for Help; this node has no entry with 6.
            .SyntaxID = 5
            ' Stored after all fields are filled; fields left unset keep the defaults of a new
            ' item.
            NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(0) = MscopeNameSetting
        End With

        'Help
        Dim HelpSetting As New Form1.MyListviewItemStruct
        With HelpSetting
            .Index = 1
            .NameText = "Help"
            ' Help sits at slot 1 here, not slot 2 as in the three-entry nodes, because this node
            ' has only two slots.
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 7
            NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(1) = HelpSetting
        End With

    End Function

End Module
