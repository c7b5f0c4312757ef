' Builds the two-choice branch list for mscope delete under Item(1) of the mscope node in the
' shared NetCommandsVirtualListviewTree_ tree. It names the ExcludeRange and IPRange sub-commands,
' and after naming each one it calls the initializer that fills that choice's own parameter list.
' Each call must come after this array is allocated, because the child writes into Item(0) or
' Item(1) of it. Reallocating the array afterwards would discard the children's lists.
Option Compare Text
Option Explicit On
Imports System.Drawing.Color
Module DHCP_Server_MScope_delete

    Public Function InitializeNetshDHCPServerMScopedeleteData() As Form1.MyListviewItemsStruct


        '// DEFINE NUMBER OF SubListview_Items_ ...
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(1).SubListViewItems.Item = New Form1.MyListviewItemStruct(1) {}
        ' The New MyListviewItemStruct(1) {} above makes two slots, indexes 0 and 1, which matches
        ' Count = 2.
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(1).SubListViewItems.Count = 2
        ' As a branch list, it extracts only the selected choice, like the initiate list.
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(1).SubListViewItems.ExtractDataOfSelectedItemOnly = True
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(1).SubListViewItems.CurrentlySelectedItem = -1 '// no default item for this NetCommandsVirtualListviewTree_.Item(#).SubListview_()
        '// DEFINE EACH SubListview_Item BY INDEX #...
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(1).SubListViewItems.Item(0).NameText = "ExcludeRange"
        ' Fields here are written straight into the array slots rather than through a separate
        ' record that is then stored.
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(1).SubListViewItems.Item(0).Switch = "excluderange"
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(1).SubListViewItems.Item(0).SyntaxID = 7
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(1).SubListViewItems.Item(0).Index = 0
        ' The returned value is not used. The child initializer's effect is what it writes beneath
        ' Item(0).
        DHCP_Server_MScope_delete_ExcludeRange.InitializeNetshDHCPServerMScopeDeleteExcludeRangeData()

        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(1).SubListViewItems.Item(1).NameText = "IPRange"
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(1).SubListViewItems.Item(1).Switch = "iprange"
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(1).SubListViewItems.Item(1).SyntaxID = 7
        NetCommandsVirtualListviewTree_.Item(7).SubListViewItems.Item(1).SubListViewItems.Item(2).SubListViewItems.Item(6).SubListViewItems.Item(1).SubListViewItems.Item(1).Index = 1
        ' The same ordering applies here: slot 1 is named first, then its parameter list is filled
        ' beneath it.
        DHCP_Server_MScope_delete_IPRange.InitializeNetshDHCPServerMScopeDeleteIPRangeData()

    End Function
End Module
