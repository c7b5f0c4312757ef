' Fills one node of the shared NetCommandsVirtualListviewTree_ (path Item(7), Item(1), Item(2),
' Item(3)) with three entries: FileName, ScopeList and Help. It first sets the node's list flags
' and sizes its Item array. It then builds each entry in a local, fills it in a With block and
' stores it in its slot. The Import module fills the sibling slot 4 almost the same way. Option
' Compare Text makes string comparisons in this module case-insensitive.
Option Compare Text

Module DHCP_Server_Export

    Public Function InitializeNetshDHCPServerServerExportData() As Form1.MyListviewItemsStruct

        ' Count has to agree with the ReDim bound below, where slots 0 to 2 make three entries.
        ' Every node on the path down to Item(3) must already exist, or these lookups fail.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Count = 3
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.IsEndOfBranch = True
        ' -1 lies outside the 0 to 2 slot range, so no entry starts out selected.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.ParentName = "Netsh DHCP Server Export"
        ' ReDim without Preserve throws away any entries already here, so each call rebuilds the
        ' list from scratch.
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(0 To 2)

        'FileName
        Dim FileNameSetting As New Form1.MyListviewItemStruct
        With FileNameSetting
            ' Index is kept equal to the array slot this entry is stored in.
            .Index = 0
            .NameText = "FileName"
            .QuoteIfSpace = True
            .IsRequired = True
            .InputControlType = 1
            ' The save dialog is the one setting that differs from Import's FileName entry, which
            ' uses an open dialog.
            .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 5
            ' The store comes after every field is set, so the stored entry has them all. Fields
            ' not set here keep the defaults of a new MyListviewItemStruct.
            NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(0) = FileNameSetting
        End With

        'ScopeList
        Dim ScopeListSetting As New Form1.MyListviewItemStruct
        ' Unlike FileName, ScopeList sets neither QuoteIfSpace nor a browse dialog.
        With ScopeListSetting
            .Index = 1
            .NameText = "ScopeList"
            .IsRequired = True
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 6
            NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(1) = ScopeListSetting
        End With

        'Help
        Dim HelpSetting As New Form1.MyListviewItemStruct
        With HelpSetting
            .Index = 2
            .NameText = "Help"
            ' Help is the one entry here with a switch, and it sets no InputControlType.
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .IsHelpItem = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .SyntaxID = 7
            NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems.Item(2) = HelpSetting
        End With

    End Function

End Module
