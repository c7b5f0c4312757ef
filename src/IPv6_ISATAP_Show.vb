' Fills the two-entry Show list at slot 2 of the ISATAP list with Router and State, both leaves
' that run on double-click and so need no child initializer.
Imports System.Security

Friend Module IPv6_ISATAP_Show

#Region "Node: Netsh_Interface_IPv6_ISATAP_Show"

    Function InitializeNetshInterfaceIPv6ISATAPShowData() As Form1.MyListviewItemsStruct
        ' The path ends at slot 2 of the ISATAP list, matching the Show entry's index there, so
        ' that list must already be allocated.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.Item(2).SubListviewItems
            ReDim .Item(1)
            .Count = 2
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh IPv6 ISATAP Show"

            .Item(0).NameText = "Router"
            .Item(0).Switch = "router"
            .Item(0).SyntaxID = 6
            .Item(0).Index = 0
            .Item(0).ExecuteOnDBLClick = True
            .Item(0).IsLeaf = True

            .Item(1).NameText = "State"
            .Item(1).Switch = "state"
            .Item(1).SyntaxID = 6
            .Item(1).Index = 1
            .Item(1).ExecuteOnDBLClick = True
            .Item(1).IsLeaf = True
        End With

    End Function

#End Region

End Module
