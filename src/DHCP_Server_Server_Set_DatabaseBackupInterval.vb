' Fills child 1 of slot 8 (Item(7), Item(1), Item(2), Item(8), Item(1) of
' NetCommandsVirtualListviewTree_), between the Auditlog child at 0 and the DatabaseBackupPath
' child at 2. It holds a required NewInterval entry and a Help entry, stored at the slots matching
' their Index values after the node flags and a two-slot array are set. Slot 8 must already have a
' child at index 1. Option Compare Text makes string comparisons in the module ignore case.
Option Compare Text

Module DHCP_Server_Server_Set_DatabaseBackupInterval

    Public Function InitializeNetshDHCPServerServerSetDBBackupIntervalData() As Form1.MyListviewItemsStruct

        ' Two entries, in step with the 0 To 1 ReDim.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(1).SubListviewItems.Count = 2
        ' ReDim without Preserve rebuilds the array, discarding earlier entries.
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(1).SubListviewItems.Item(0 To 1)
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(1).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(1).SubListviewItems.IsEndOfBranch = True
        ' -1 is not one of the slots 0 and 1, so nothing starts selected.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(1).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(1).SubListviewItems.ParentName = "Netsh DHCP Server Set DatatbaseBackupInterval"

        'NewInterval
        Dim NewIntervalSetting As New Form1.MyListviewItemStruct
        With NewIntervalSetting
            .Index = 0
            .NameText = "NewInterval"
            ' Unlike its two slot-8 siblings, NewInterval sets no BrowseDialogType, so its value
            ' is typed rather than browsed.
            .InputControlType = 1
            .IsRequired = True
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 6
            ' Stored after all its fields are set; unset fields stay at the defaults of a new
            ' MyListviewItemStruct.
            NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(1).SubListviewItems.Item(0) = NewIntervalSetting
        End With

        'Help
        Dim HelpSetting As New Form1.MyListviewItemStruct
        With HelpSetting
            .Index = 1
            .NameText = "Help"
            ' Help uses the /? switch and the help background colour, the same as every Help entry
            ' in this document.
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 7
            NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8).SubListviewItems.Item(1).SubListviewItems.Item(1) = HelpSetting
        End With

    End Function

End Module
