Option Strict Off
Option Explicit On

Module DHCP_DHCP_Show

    ''' <summary>
    ''' Fills the single Server entry under Show. No child initializer is called and the entry is
    ''' marked IsLeaf, so this list ends here.
    ''' </summary>
    Function InitializeNetshDHCPDHCPShowData() As Form1.MyListviewItemsStruct

        ' Upper bound 0 gives one slot, matching Count = 1.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item = New Form1.MyListviewItemStruct(0) {}
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Count = 1
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.ExtractDataOfSelectedItemOnly = True

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.CurrentlySelectedItem = -1

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).NameText = "Server"

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).Switch = "Server"

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).SyntaxID = 5

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).Index = 0

        ' Unlike Server under Delete, this entry has no parameter list and is marked
        ' ExecuteOnDBLClick, as the help items are.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0).IsLeaf = True

    End Function

End Module
