' Fills the four-entry child list of the Netsh IPv6 6to4 Set node in
' NetCommandsVirtualListviewTree_ with Interface, Relay, Routing and State, and after each entry
' calls the initializer for that entry's options. Unlike the Show node, no entry is marked IsLeaf,
' and Interface is the only one without ExecuteOnDBLClick. Routing and State options come from
' InitializeNetshInterfaceIPv66to4SetRoutingData and InitializeNetshInterfaceIPv66to4SetStateData,
' which write under Item(2) and Item(3) of this list.
Option Compare Text
Option Explicit On
Option Strict On


Module IPv6_6to4_set
    Public Function InitializeNetshInterfaceIPv66to4SetData() As Form1.MyListviewItemsStruct
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems
            ' The ReDim has to precede the four initializer calls, since it recreates Item(0) to
            ' Item(3) and would drop anything written beneath them.
            ReDim .Item(3)
            .Count = 4
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh IPv6 6to4 Set"

            '''' " interface "
            ''------------------------------set Interface item-----------------------------------
            .Item(0).NameText = "Interface"
            .Item(0).Switch = "interface"
            .Item(0).SyntaxID = 6
            .Item(0).Index = 0

            Call InitializeNetshInterfaceIPv66to4SetInterfaceData()

            ''' " relay "
            ''--------------------------------------------------------------------------------------------------------

            .Item(1).NameText = "Relay"
            .Item(1).Switch = "relay"
            .Item(1).SyntaxID = 6
            .Item(1).Index = 1
            .Item(1).ExecuteOnDBLClick = True

            Call InitializeNetshInterfaceIPv66to4SetRelayData()


            ''' " routing "
            ''--------------------------------------------------------------------------------------------------------

            .Item(2).NameText = "Routing"
            .Item(2).Switch = "routing"
            .Item(2).SyntaxID = 6
            .Item(2).Index = 2
            .Item(2).ExecuteOnDBLClick = True

            Call InitializeNetshInterfaceIPv66to4SetRoutingData()

            ''' " state "
            ''--------------------------------------------------------------------------------------------------------

            .Item(3).NameText = "State"
            .Item(3).Switch = "state"
            .Item(3).SyntaxID = 6
            .Item(3).Index = 3
            .Item(3).ExecuteOnDBLClick = True

            Call InitializeNetshInterfaceIPv66to4SetStateData()

        End With
    End Function

End Module
