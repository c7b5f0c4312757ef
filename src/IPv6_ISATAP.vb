' Fills the three-entry ISATAP command list at slot 5 of the Netsh Interface IPv6 list. It then
' has the Set and Show modules fill their own lists at slots 1 and 2 of this list.
Imports System.Security

Friend Module IPv6_ISATAP

#Region "Node: Netsh_Interface_IPv6_ISATAP"

    Function InitializeNetshInterfaceIPv6ISATAPData() As Form1.MyListviewItemsStruct
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems
            ' Resizes to slots 0 to 2 and must run before the child calls, because a later ReDim
            ' would discard what they wrote.
            ReDim .Item(2)
            .Count = 3
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh IPv6 ISATAP"

            .Item(0).NameText = "Dump"
            .Item(0).Switch = "dump"
            .Item(0).SyntaxID = 5
            .Item(0).Index = 0
            .Item(0).ExecuteOnDBLClick = True
            ' Unlike the other entries, Dump's child list is taken from the function's return
            ' value.
            .Item(0).SubListviewItems = IPv6_ISATAP_Dump.InitializeNetshInterfaceIPv6ISATAPDumpData()

            .Item(1).NameText = "Set"
            .Item(1).Switch = "set"
            .Item(1).SyntaxID = 5
            .Item(1).Index = 1
            IPv6_ISATAP_Set.InitializeNetshInterfaceIPv6ISATAPSetData()

            .Item(2).NameText = "Show"
            .Item(2).Switch = "show"
            .Item(2).SyntaxID = 5
            .Item(2).Index = 2
            IPv6_ISATAP_Show.InitializeNetshInterfaceIPv6ISATAPShowData()
        End With

    End Function

#End Region

End Module
