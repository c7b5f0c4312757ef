' Sets up slot 4 beside the Export node (Item(7), Item(1), Item(2), Item(4) of
' NetCommandsVirtualListviewTree_) with FileName, ScopeList and Help entries. It uses the same
' steps as Export: node flags first, then a fresh three-slot array, then one local per entry that
' is filled and stored at the slot matching its Index. Option Compare Text makes string
' comparisons in the module ignore case.
Option Compare Text

Module DHCP_Server_Import

    Public Function InitializeNetshDHCPServerServerImportData() As Form1.MyListviewItemsStruct

        ' This must stay 3 to match the 0 To 2 ReDim. The parent nodes down to Item(4) must
        ' already be in place for these lookups to work.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Count = 3
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.IsEndOfBranch = True
        ' -1 is below slot 0, so it points at no entry.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.ParentName = "Netsh DHCP Server Import"
        ' Because Preserve is not used, entries from an earlier call are dropped and replaced.
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(0 To 2)

        'FileName
        Dim FileNameSetting As New Form1.MyListviewItemStruct
        With FileNameSetting
            .Index = 0
            .NameText = "FileName"
            .QuoteIfSpace = True
            .IsRequired = True
            .InputControlType = 1
            ' An open dialog here, against Export's save dialog, is the only difference between
            ' the two FileName entries.
            .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 5
            ' Stored only once all fields are filled; anything not set keeps the default of a new
            ' item.
            NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(0) = FileNameSetting
        End With

        'ScopeList
        Dim ScopeListSetting As New Form1.MyListviewItemStruct
        ' ScopeList is required like FileName but has no QuoteIfSpace flag and no browse dialog.
        With ScopeListSetting
            .Index = 1
            .NameText = "ScopeList"
            .IsRequired = True
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 6
            NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(1) = ScopeListSetting
        End With

        'Help
        Dim HelpSetting As New Form1.MyListviewItemStruct
        With HelpSetting
            .Index = 2
            .NameText = "Help"
            ' Help carries the /? switch and the help background colour instead of the group
            ' colour.
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .IsHelpItem = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .SyntaxID = 7
            NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems.Item(2) = HelpSetting
        End With

    End Function

End Module
