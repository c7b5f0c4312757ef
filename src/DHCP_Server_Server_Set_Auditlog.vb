' Fills a node one level deeper than the others in this document, at child 0 of slot 8 (Item(7),
' Item(1), Item(2), Item(8), Item(0) of NetCommandsVirtualListviewTree_). It holds a required
' NewAuditPath entry and a Help entry. Slot 8 groups three such children; the
' DatabaseBackupInterval and DatabaseBackupPath builders fill children 1 and 2. Slot 8's own Item
' array must already have a child 0 before this runs. Option Compare Text makes string comparisons
' case-insensitive.
Option Compare Text

Module DHCP_Server_Server_Set_Auditlog

    Public Function InitializeNetshDHCPServerServerSetAuditLogData() As Form1.MyListviewItemsStruct

        ' Count 2 matches the 0 To 1 bound set by the ReDim that follows.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(0).SubListviewItems.Count = 2
        ' Without Preserve, whatever this child held before is dropped.
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(0).SubListviewItems.Item(0 To 1)
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(0).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(0).SubListviewItems.IsEndOfBranch = True
        ' -1 falls outside slots 0 and 1, so there is no starting selection.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(0).SubListviewItems.ParentName = "Netsh DHCP Server Set Auditlog"

        'NewAuditPath
        Dim NewAuditPathSetting As New Form1.MyListviewItemStruct
        With NewAuditPathSetting
            .Index = 0
            .NameText = "NewAuditPath"
            .InputControlType = 1
            .IsRequired = True
            .QuoteIfSpace = True
            ' A folder dialog, the same as NewBkupPath in the DatabaseBackupPath builder;
            ' DatabaseBackupInterval sets no dialog.
            .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' SyntaxID 6 for the input and 7 for Help, the same pair the other two slot-8 children
            ' use.
            .SyntaxID = 6
            ' Stored once every field is set; unset fields keep the defaults of a new item.
            NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(0).SubListviewItems.Item(0) = NewAuditPathSetting
        End With


        'Help
        Dim HelpSetting As New Form1.MyListviewItemStruct
        With HelpSetting
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 7
            NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(0).SubListviewItems.Item(1) = HelpSetting
        End With

    End Function

End Module
