' Fills the three-entry leaf list for the IPRange choice of mscope delete, stored under
' Item(1).Item(1) of the mscope node in the shared NetCommandsVirtualListviewTree_ tree. It holds
' required StartIPAddress and EndIPAddress parameters and a help entry. The mscope delete
' initializer calls it after naming slot 1, so that slot must exist first. It mirrors the
' ExcludeRange list entry for entry, so keeping the two in step means editing both files.
Option Compare Text
Option Explicit On
Imports System.Drawing
Module DHCP_Server_MScope_delete_IPRange


    Public Function InitializeNetshDHCPServerMScopeDeleteIPRangeData() As Form1.MyListviewItemsStruct

        '// DEFINE NUMBER OF SubListview_Items_ ...
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(1).SubListViewItems.Item(1).SubListviewItems.Count = 3
        '// DEFINE EACH SubListview_Item BY INDEX #...
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(1).SubListViewItems.Item(1).SubListviewItems.Item(2)

        ' Count = 3 and a ReDim upper bound of 2 give three slots. Adding a fourth entry means
        ' raising both values and storing at Item(3).
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(1).SubListViewItems.Item(1).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(1).SubListViewItems.Item(1).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(1).SubListViewItems.Item(1).SubListviewItems.CurrentlySelectedItem = -1 '// no default item for this NetCommandsVirtualListviewTree_.Item(#).SubListview_() 

        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(1).SubListViewItems.Item(1).SubListViewItems.ParentName = "Netsh DHCP Server Mscope delete IPRange"
        ' One record is reused throughout: it is filled, stored in its slot with Index equal to
        ' the slot number, then cleared with Nothing.
        Dim namevaluepair As Form1.MyListviewItemStruct

        namevaluepair.Index = 0
        namevaluepair.NameText = "StartIPAddress"
        namevaluepair.InputControlType = 1
        namevaluepair.IsRequired = True
        namevaluepair.QuoteIfSpace = True
        '// -- setting the background color --
        namevaluepair.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        namevaluepair.SyntaxID = 8
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(1).SubListViewItems.Item(1).SubListViewItems.Item(0) = namevaluepair
        ' Without this reset, any field of StartIPAddress that EndIPAddress does not set again
        ' would carry over into it.
        namevaluepair = Nothing
        namevaluepair.Index = 1
        namevaluepair.NameText = "EndIPAddress"
        namevaluepair.InputControlType = 1
        namevaluepair.IsRequired = True
        namevaluepair.QuoteIfSpace = True
        '// -- setting the background color --
        namevaluepair.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ' EndIPAddress differs from StartIPAddress only in its name, Index and SyntaxID (9 against
        ' 8).
        namevaluepair.SyntaxID = 9
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(1).SubListViewItems.Item(1).SubListviewItems.Item(1) = namevaluepair
        ' Clearing before the help entry means it carries neither IsRequired nor InputControlType.
        namevaluepair = Nothing
        namevaluepair.Index = 2
        namevaluepair.NameText = "Help"
        namevaluepair.Switch = "/?"
        namevaluepair.ExecuteOnDBLClick = True
        '// -- setting the background color --
        namevaluepair.PermanentBgColor = globalHelpItemBackgroundColor_
        namevaluepair.IsHelpItem = True
        ' The help entry takes SyntaxID 10 here, following 8 and 9 on the two address entries,
        ' matching the ExcludeRange list.
        namevaluepair.SyntaxID = 10
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(1).SubListViewItems.Item(1).SubListviewItems.Item(2) = namevaluepair
    End Function
End Module
