' Fills slot 2 under the same parent as Export and Import (Item(7), Item(1), Item(2), Item(2) of
' NetCommandsVirtualListviewTree_) with three entries: ServerName/IPAddress, OutputToFile and
' Help. Here the ReDim comes right after Count, before the flags. The order does not matter,
' because ReDim only replaces the Item array and the flags are separate fields. Each entry is
' built in a local, filled and stored at the slot equal to its Index. String comparisons in the
' module are case-insensitive under Option Compare Text.
Option Compare Text

Module DHCP_Server_Server_Dump

    Public Function InitializeNetshDHCPServerServerDumpData() As Form1.MyListviewItemsStruct

        ' Three entries, matching the 0 To 2 bound on the next line.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Count = 3
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(0 To 2)
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.IsEndOfBranch = True
        ' Starts with no selection, since -1 is not a valid slot.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.ParentName = "Netsh DHCP Server Dump"

        'name/IPaddresss
        Dim ServerNameSetting As New Form1.MyListviewItemStruct
        With ServerNameSetting
            ' Unlike the first entry of Export, Import, Mscope and Scope, this one does not set
            ' IsRequired.
            .Index = 0
            .NameText = "ServerName/IPAddress"
            .InputControlType = 1
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 4
            NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(0) = ServerNameSetting
        End With


        'outputToFile
        Dim outputToFileSetting As New Form1.MyListviewItemStruct
        With outputToFileSetting
            .Index = 1
            .NameText = "OutputToFile"
            ' Of the input entries here, this is the only one with a switch, the text "> " rather
            ' than a word. It also sets a save dialog, the same as Export's FileName.
            .Switch = "> "
            .InputControlType = 1
            .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 6
            ' SyntaxID goes 4, 6, 7 across the three entries; the value 5 is not used in this
            ' node.
            NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(1) = outputToFileSetting
        End With


        'Help
        Dim HelpSetting As New Form1.MyListviewItemStruct
        With HelpSetting
            .Index = 2
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 7
            ' Slot 2 is the last of the three ReDim slots, so it fills the array.
            NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems.Item(2) = HelpSetting
        End With

    End Function

End Module
