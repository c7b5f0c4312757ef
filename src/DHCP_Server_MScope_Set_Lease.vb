' Fills the two-entry leaf list for mscope set lease under Item(4).Item(1) of the mscope node in
' the shared NetCommandsVirtualListviewTree_ tree: a required Time parameter followed by help. It
' shares the Item(4) parent with the set comment and set mscope lists, each of which takes its own
' slot 0, 1 or 2. Reordering those slots therefore means changing the paths in all three files
' together.
Option Compare Text
Option Explicit On
Imports System.Drawing.Color
Module DHCP_Server_MScope_Set_Lease
    Public Function InitializeNetshDHCPServerMScopeSetLeaseData() As Form1.MyListviewItemsStruct

        '// DEFINE NUMBER OF SubListview_Items_ ...
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(4).SubListViewItems.Item(1).SubListviewItems.Count = 2

        '// DEFINE EACH SubListview_Item BY INDEX #...
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(4).SubListViewItems.Item(1).SubListviewItems.Item(1)

        ' Count = 2 with a ReDim upper bound of 1 gives slots 0 and 1, one for each entry stored
        ' below.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.CurrentlySelectedItem = -1 '// no default item for this NetCommandsVirtualListviewTree_.Item(#).SubListview_() 

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.ParentName = "Netsh DHCP Server MScope Set Lease"


        Dim namevaluepair As Form1.MyListviewItemStruct

        namevaluepair.Index = 0
        namevaluepair.NameText = "Time"
        namevaluepair.InputControlType = 1
        ' Time is flagged IsRequired, unlike NewComment in the set comment list, which leaves that
        ' flag unset.
        namevaluepair.IsRequired = True
        namevaluepair.QuoteIfSpace = True

        '// -- setting the background color --
        namevaluepair.PermanentBgColor = globalItemGroup_1_BackgroundColoR_


        namevaluepair.SyntaxID = 8
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0) = namevaluepair

        ' Resetting clears IsRequired and the input settings, so the help entry starts from
        ' default values.
        namevaluepair = Nothing
        namevaluepair.Index = 1
        namevaluepair.NameText = "Help"
        namevaluepair.Switch = "/?"

        '// -- setting the background color --
        namevaluepair.ExecuteOnDBLClick = True
        namevaluepair.PermanentBgColor = globalHelpItemBackgroundColor_
        namevaluepair.IsHelpItem = True
        namevaluepair.SyntaxID = 9
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1) = namevaluepair
    End Function
End Module
