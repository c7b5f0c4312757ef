' Fills the one-entry list at slot Item(3) of the mscope node Item(7).Item(1).Item(2).Item(6) in
' the shared NetCommandsVirtualListviewTree_ tree, holding only the Reconcile switch. Unlike the
' leaf lists in the sibling files, it is marked as a branch and extracts only the selected item,
' the same flags the mscope delete list uses.
Option Compare Text
Option Explicit On
Imports System.Drawing.Color
Module DHCP_Server_MScope_Initiate
    Public Function InitializeNetshDHCPServerMScopeInitiateData() As Form1.MyListviewItemsStruct

        '// DEFINE NUMBER OF SubListview_Items_ ...
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(3).SubListViewItems.Count = 1
        '// DEFINE EACH SubListview_Item BY INDEX #...
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(3).SubListviewItems.Item(0)

        ' Count = 1 and the ReDim upper bound of 0 give exactly one slot. A second entry would
        ' need both values raised together.
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(3).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(3).SubListviewItems.IsEndOfBranch = False
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(3).SubListviewItems.CurrentlySelectedItem = -1 '// no default item for this NetCommandsVirtualListviewTree_.Item(#).SubListview_() 

        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(3).SubListviewItems.ParentName = "Netsh DHCP Server MScope Initiate"

        Dim namevaluepair As Form1.MyListviewItemStruct

        namevaluepair.Index = 0
        namevaluepair.NameText = "Reconcile"
        namevaluepair.Switch = "reconcile"
        ' No InputControlType, background colour or help entry is set here, so the entry carries
        ' only its name, switch and double-click action.
        namevaluepair.ExecuteOnDBLClick = True

        namevaluepair.SyntaxID = 7
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(3).SubListviewItems.Item(0) = namevaluepair

    End Function
End Module
