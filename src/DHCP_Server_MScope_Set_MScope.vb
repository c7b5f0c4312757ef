' Fills the two-entry leaf list for mscope set mscope under Item(4).Item(2) of the mscope node in
' the shared NetCommandsVirtualListviewTree_ tree: a required NewName parameter and a help entry.
' It follows the same order as its siblings: size the array, set the list flags and parent name,
' then store each entry in slot order.
Option Compare Text
Option Explicit On
Imports System.Drawing.Color
Module DHCP_Server_MScope_Set_MScope
    Public Function InitializeNetshDHCPServerMScopeSetMScopeData() As Form1.MyListviewItemsStruct

        '// DEFINE NUMBER OF SubListview_Items_ ...
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(4).SubListViewItems.Item(2).SubListviewItems.Count = 2

        '// DEFINE EACH SubListview_Item BY INDEX #...
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(4).SubListViewItems.Item(2).SubListviewItems.Item(1)

        ' Count = 2 and the ReDim upper bound of 1 must change together. Storing to Item(2) with
        ' this array size would throw an IndexOutOfRangeException.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.CurrentlySelectedItem = -1 '// no default item for this NetCommandsVirtualListviewTree_.Item(#).SubListview_() 

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListViewItems.ParentName = "Netsh DHCP Server MScope Set MScope"
        Dim namevaluepair As Form1.MyListviewItemStruct

        namevaluepair.Index = 0
        namevaluepair.NameText = "NewName"
        namevaluepair.InputControlType = 1
        namevaluepair.IsRequired = True
        namevaluepair.QuoteIfSpace = True
        ' Flag1 is set only on this entry among these files, and no other entry here uses SyntaxID
        ' 0.
        namevaluepair.Flag1 = True

        '// -- setting the background color --
        namevaluepair.PermanentBgColor = globalItemGroup_1_BackgroundColoR_

        namevaluepair.SyntaxID = 0
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListViewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(0) = namevaluepair

        ' Clearing the record drops Flag1, IsRequired and the input settings before the help entry
        ' is built.
        namevaluepair = Nothing
        namevaluepair.Index = 1
        namevaluepair.NameText = "Help"
        namevaluepair.Switch = "/?"

        '// -- setting the background color --
        namevaluepair.ExecuteOnDBLClick = True
        namevaluepair.PermanentBgColor = globalHelpItemBackgroundColor_
        namevaluepair.IsHelpItem = True
        namevaluepair.SyntaxID = 9
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListviewItems.Item(4).SubListViewItems.Item(2).SubListviewItems.Item(1) = namevaluepair
    End Function
End Module
