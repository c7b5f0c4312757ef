' Fills the three-entry leaf list for the mscope dump command at slot Item(2) of the mscope node
' Item(7).Item(1).Item(2).Item(6) in the shared NetCommandsVirtualListviewTree_ tree. The list
' header is set up first: its size, its flags and its parent name. Then one reusable record is
' filled, stored into each slot in turn and cleared between slots. All of the function's effect
' lies in these writes to the shared tree, so every node along that path must already exist when
' it runs.
Option Compare Text
Option Explicit On
Imports System.Drawing.Color
Module DHCP_Server_MScope_Dump
    Public Function InitializeNetshDHCPServerMScopeDumpData() As Form1.MyListviewItemsStruct

        '// DEFINE NUMBER OF SubListview_Items_ ...
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(2).SubListViewItems.Count = 3
        '// DEFINE EACH SubListview_Item BY INDEX #...
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(2).SubListviewItems.Item(2)

        ' Count and the array size must agree. Count = 3 here, and the ReDim above gives an upper
        ' bound of 2, so slots 0, 1 and 2 exist. ReDim without Preserve also drops any entries
        ' left from an earlier call.
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(2).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ' This list pairs IsEndOfBranch True with ExtractDataOfSelectedItemOnly False, as every
        ' leaf list in these files does.
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(2).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(2).SubListviewItems.CurrentlySelectedItem = -1 '// no default item for this NetCommandsVirtualListviewTree_.Item(#).SubListview_()

        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(2).SubListviewItems.ParentName = "Netsh DHCP Server Mscope Dump"

        ' One record is filled per entry and stored into its slot, and Index always equals that
        ' slot number (0, 1, 2).
        Dim namevaluepair As Form1.MyListviewItemStruct

        namevaluepair.Index = 0
        namevaluepair.NameText = "ServerName/IPAddr"
        namevaluepair.InputControlType = 1
        namevaluepair.QuoteIfSpace = True

        '// -- setting the background color --
        namevaluepair.PermanentBgColor = globalItemGroup_1_BackgroundColoR_


        namevaluepair.SyntaxID = 4
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(2).SubListViewItems.Item(0) = namevaluepair
        ' Resetting to Nothing clears every field before the next entry. Without it, Help below
        ' would inherit InputControlType 1, QuoteIfSpace and the save-dialog setting from the
        ' entries before it.
        namevaluepair = Nothing
        namevaluepair.Index = 1
        namevaluepair.NameText = "OutputToFile"
        namevaluepair.Switch = "> "
        namevaluepair.InputControlType = 1
        namevaluepair.BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
        namevaluepair.QuoteIfSpace = True

        '// -- setting the background color --
        namevaluepair.PermanentBgColor = globalItemGroup_1_BackgroundColoR_

        namevaluepair.SyntaxID = 8
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(2).SubListViewItems.Item(1) = namevaluepair
        namevaluepair = Nothing
        namevaluepair.Index = 2
        namevaluepair.NameText = "Help"
        namevaluepair.Switch = "/?"
        namevaluepair.ExecuteOnDBLClick = True

        '// -- setting the background color --
        namevaluepair.PermanentBgColor = globalHelpItemBackgroundColor_

        ' Help entries in these files share one pattern: switch /?, run on double-click,
        ' IsHelpItem set and the help background colour instead of the group colour.
        namevaluepair.IsHelpItem = True
        namevaluepair.SyntaxID = 9
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(2).SubListViewItems.Item(2) = namevaluepair

    End Function
End Module
