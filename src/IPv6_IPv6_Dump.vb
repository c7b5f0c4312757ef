Option Compare Text
Option Explicit On
Module IPv6_IPv6_Dump
    Public Function InitializeNetshInterfaceIPv6IPv6DumpData() As Form1.MyListviewItemsStruct
        ' Count = 2 matches the ReDim upper bound of 1: OutputToFile and Help.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.Count = 2
        ' ReDim without Preserve replaces any entries the node already held, so it must come
        ' before the two items are assigned below.
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.Item(1)
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.IsEndOfBranch = True
        ' The value -1 lies outside the valid slots 0 and 1, so neither entry starts as the
        ' selected one.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems.ParentName = "Netsh Interface IPv6 Dump"
        ' Every assignment in this block goes to the same node at indexes 7, 3, 4, 3, which is
        ' changed in place rather than copied.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(3).SubListviewItems
            ' One variable is reused for both entries; the New before the Help entry resets every
            ' field, so Help inherits none of these settings.
            Dim SubItem As New Form1.MyListviewItemStruct
            With SubItem
                .Index = 0
                .NameText = "OutputToFile"
                ' The switch is the output redirection operator with its trailing space. The value
                ' entered is the file the dump goes to.
                .Switch = "> "
                .InputControlType = 1
                .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' No IsRequired is set, so the redirection is optional. Help follows with SyntaxID
                ' 8.
                .SyntaxID = 7
            End With
            ' The Index values 0 and 1 match the array slots the entries are stored in.
            .Item(0) = SubItem

            SubItem = New Form1.MyListviewItemStruct
            With SubItem
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                ' Unlike OutputToFile, Help sets no input control or browse dialog.
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 8
            End With
            .Item(1) = SubItem
        End With
    End Function
End Module
