' Fills the two-entry Set list at slot 1 of the ISATAP list with the Router and State commands,
' and hands each one's subcommand list to its own module.
Imports System.Security

Friend Module IPv6_ISATAP_Set

#Region "Node: Netsh_Interface_IPv6_ISATAP_Set"

    Function InitializeNetshInterfaceIPv6ISATAPSetData() As Form1.MyListviewItemsStruct
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems
            ' Slots 0 to 1 match Count = 2; this ReDim must come before the two child calls below.
            ReDim .Item(1)
            .Count = 2
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh IPv6 ISATAP Set"

            .Item(0).NameText = "Router"
            .Item(0).Switch = "router"
            .Item(0).SyntaxID = 6
            .Item(0).Index = 0
            .Item(0).ExecuteOnDBLClick = True
            IPv6_ISATAP_Set_Router.InitializeNetshInterfaceIPv6ISATAPSetRouterData()

            .Item(1).NameText = "State"
            .Item(1).Switch = "state"
            .Item(1).SyntaxID = 6
            .Item(1).Index = 1
            ' State's child list is assigned from the returned value, while Router's module writes
            ' through the tree path itself.
            .Item(1).SubListviewItems = IPv6_ISATAP_Set_State.InitializeNetshInterfaceIPv6ISATAPSetStateData()
        End With

    End Function

#End Region

End Module
