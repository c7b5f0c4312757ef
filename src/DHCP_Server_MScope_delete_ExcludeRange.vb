' Fills the three-entry leaf list for the ExcludeRange choice of mscope delete, stored under
' Item(1).Item(0) of the mscope node in the shared NetCommandsVirtualListviewTree_ tree. It holds
' required start and end IP address parameters followed by help. It is called from the mscope
' delete initializer right after that slot is named, and it relies on that slot already existing.
' Its layout matches the IPRange list entry for entry; only the path and parent name differ.
Option Compare Text
Option Explicit On
Imports System.Drawing
Module DHCP_Server_MScope_delete_ExcludeRange


    Public Function InitializeNetshDHCPServerMScopeDeleteExcludeRangeData() As Form1.MyListviewItemsStruct

        '// DEFINE NUMBER OF SubListview_Items_ ...
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(1).SubListViewItems.Item(0).SubListviewItems.Count = 3
        '// DEFINE EACH SubListview_Item BY INDEX #...
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(2)

        ' Count = 3 and the ReDim upper bound of 2 give slots 0, 1 and 2. ReDim without Preserve
        ' wipes any entries from an earlier run.
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(1).SubListViewItems.Item(0).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(1).SubListViewItems.Item(0).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(1).SubListViewItems.Item(0).SubListviewItems.CurrentlySelectedItem = -1 '// no default item for this NetCommandsVirtualListviewTree_.Item(#).SubListview_() 

        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(1).SubListViewItems.Item(0).SubListviewItems.ParentName = "Netsh DHCP Server Mscope delete ExcludeRange"

        Dim namevaluepair As Form1.MyListviewItemStruct

        namevaluepair.Index = 0
        namevaluepair.NameText = "StartIPAddress"
        namevaluepair.InputControlType = 1
        ' Both address entries are marked IsRequired; the help entry is not.
        namevaluepair.IsRequired = True
        namevaluepair.QuoteIfSpace = True
        '// -- setting the background color --
        namevaluepair.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        namevaluepair.SyntaxID = 8
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(1).SubListViewItems.Item(0).SubListviewItems.Item(0) = namevaluepair
        ' Each entry is rebuilt from a cleared record. EndIPAddress repeats every setting of
        ' StartIPAddress except its name, Index and SyntaxID.
        namevaluepair = Nothing
        namevaluepair.Index = 1
        namevaluepair.NameText = "EndIPAddress"
        namevaluepair.InputControlType = 1
        namevaluepair.IsRequired = True
        namevaluepair.QuoteIfSpace = True
        '// -- setting the background color --
        namevaluepair.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ' SyntaxID runs 8, 9, 10 across the three entries here, so the help entry uses 10 rather
        ' than the 9 used in the set lists.
        namevaluepair.SyntaxID = 9
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(1).SubListViewItems.Item(0).SubListviewItems.Item(1) = namevaluepair
        ' This reset removes InputControlType, IsRequired and QuoteIfSpace, so the help entry
        ' holds only the fields set below.
        namevaluepair = Nothing
        namevaluepair.Index = 2
        namevaluepair.NameText = "Help"
        namevaluepair.Switch = "/?"
        namevaluepair.ExecuteOnDBLClick = True
        '// -- setting the background color --
        namevaluepair.PermanentBgColor = globalHelpItemBackgroundColor_
        namevaluepair.IsHelpItem = True
        namevaluepair.SyntaxID = 10
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(1).SubListViewItems.Item(0).SubListviewItems.Item(2) = namevaluepair

    End Function
End Module
