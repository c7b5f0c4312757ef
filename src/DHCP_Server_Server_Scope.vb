' Fills slot 7 (Item(7), Item(1), Item(2), Item(7) of NetCommandsVirtualListviewTree_) with a
' required IPAddress entry and a Help entry. It has the same shape as the Mscope builder: two
' slots, node flags set, and entries stored at the slot matching their Index. The parent chain
' must already hold a slot 7, or the lookups fail. Option Compare Text makes string comparisons
' case-insensitive.
Option Compare Text

Module DHCP_Server_Server_scope

    Public Function InitializeNetshDHCPServerServerScopeData() As Form1.MyListviewItemsStruct

        ' Two entries, matching the 0 To 1 ReDim bound.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Count = 2
        ' ReDim without Preserve clears this node, so a repeat call starts from an empty pair of
        ' slots.
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0 To 1)
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.IsEndOfBranch = True
        ' -1 means no valid slot, since only 0 and 1 exist.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.ParentName = "Netsh DHCP Server scope"

        'IPAddress
        Dim IPAddressSetting As New Form1.MyListviewItemStruct
        With IPAddressSetting
            .Index = 0
            .NameText = "IPAddress"
            ' The same InputControlType value as every other input entry in this document, with no
            ' browse dialog set.
            .InputControlType = 1
            .IsRequired = True
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 5
            ' The stored entry holds all the fields set above; the rest keep the defaults of a new
            ' MyListviewItemStruct.
            NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(0) = IPAddressSetting
        End With

        'Help
        Dim HelpSetting As New Form1.MyListviewItemStruct
        With HelpSetting
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            ' Help takes the help background colour, not the group colour used by IPAddress.
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 7
            NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1) = HelpSetting
        End With

    End Function

End Module
