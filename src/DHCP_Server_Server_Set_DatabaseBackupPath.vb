' Fills child 2 of slot 8 (Item(7), Item(1), Item(2), Item(8), Item(2) of
' NetCommandsVirtualListviewTree_), the last of the three slot-8 children. It holds a required
' NewBkupPath entry with a folder browse dialog, plus a Help entry. Like the other builders, it
' sets the node flags and a fresh two-slot array, then stores each filled local at the slot equal
' to its Index. Slot 8 must already hold a child at index 2. Option Compare Text makes string
' comparisons case-insensitive.
Option Compare Text

Module DHCP_Server_Server_Set_DatabaseBackupPath

    Public Function InitializeNetshDHCPServerServerSetDBBackupPathData() As Form1.MyListviewItemsStruct

        ' Count 2 goes with the 0 To 1 ReDim below; change both together.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(2).SubListviewItems.Count = 2
        ' Without Preserve, any entries from a previous call are lost.
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(2).SubListviewItems.Item(0 To 1)
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(2).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(2).SubListviewItems.IsEndOfBranch = True
        ' -1 lies outside slots 0 and 1, so there is no selection at first.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(2).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(2).SubListviewItems.ParentName = "Netsh DHCP Server Set DatabaseBackupPath"

        'NewBkupPath
        Dim NewBkupPathSetting As New Form1.MyListviewItemStruct
        With NewBkupPathSetting
            .Index = 0
            .NameText = "NewBkupPath"
            .InputControlType = 1
            .IsRequired = True
            .QuoteIfSpace = True
            ' A folder dialog, matching NewAuditPath in the Auditlog child.
            .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 6
            ' Stored after all fields are set; anything unset keeps the default of a new item.
            NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(2).SubListviewItems.Item(0) = NewBkupPathSetting
        End With

        'Help
        Dim HelpSetting As New Form1.MyListviewItemStruct
        With HelpSetting
            ' Help goes in slot 1, the last slot of the two-slot array.
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 7
            NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(2).SubListviewItems.Item(1) = HelpSetting
        End With

    End Function

End Module
