' Fills the two-entry leaf list for the mscope set comment command under Item(4).Item(0) of the
' mscope node in the shared NetCommandsVirtualListviewTree_ tree. It holds one editable NewComment
' parameter and a help entry. The path goes one level deeper than the dump and initiate lists, so
' the list at Item(4) must already hold a slot 0 before this runs, or the deep access fails.
Option Compare Text
Option Explicit On
Imports System.Drawing.Color
Module DHCP_Server_MScope_Set_Comment
    Public Function InitializeNetshDHCPServerMScopeSetCommentData() As Form1.MyListviewItemsStruct


        '// DEFINE NUMBER OF SubListview_Items_ ...
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(4).SubListViewItems.Item(0).SubListViewItems.Count = 2
        '// DEFINE EACH SubListview_Item BY INDEX #...
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(1)

        ' Count = 2 matches the ReDim upper bound of 1 above, giving slots 0 and 1. ReDim discards
        ' anything previously stored there.
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ' Member names are not case-sensitive in Visual Basic, so SubListviewItems and
        ' SubListViewItems on these lines name the same member.
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = -1 '// no default item for this NetCommandsVirtualListviewTree_.Item(#).SubListview_()

        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.ParentName = "Netsh DHCP Server MScope Set Comment"


        Dim namevaluepair As Form1.MyListviewItemStruct

        namevaluepair.Index = 0
        namevaluepair.NameText = "NewComment"
        namevaluepair.InputControlType = 1
        namevaluepair.QuoteIfSpace = True

        '// -- setting the background color --
        namevaluepair.PermanentBgColor = globalItemGroup_1_BackgroundColoR_

        namevaluepair.SyntaxID = 8
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(0) = namevaluepair
        ' Clearing the record keeps InputControlType 1, QuoteIfSpace and the group colour from
        ' carrying over into the help entry.
        namevaluepair = Nothing
        namevaluepair.Index = 1
        namevaluepair.NameText = "Help"
        namevaluepair.Switch = "/?"

        '// -- setting the background color --
        namevaluepair.ExecuteOnDBLClick = True
        namevaluepair.PermanentBgColor = globalHelpItemBackgroundColor_
        namevaluepair.IsHelpItem = True
        ' SyntaxID 9 is the same value used by the help entries of the dump, set lease and set
        ' mscope lists.
        namevaluepair.SyntaxID = 9
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListViewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(1) = namevaluepair


    End Function
End Module
