' Builds one parent list for the seven netsh routing IP RIP show subcommands, each with its own
' switch word. Six of the entries get a child list that is built right away by calling that
' entry's initializer. All seven set ExecuteOnDBLClick, and four of them also set IsLeaf.
Option Compare Text

Module Routing_IP_RIP_Show
    Public Function InitializeNetshRoutingIPRIPShowData() As Form1.MyListviewItemsStruct
        Dim temp As New Form1.MyListviewItemsStruct

        With temp
            ' An upper bound of 6 gives seven slots, 0 to 6. If an entry is added or removed,
            ' Count and each Index must be changed to match.
            .Item = New Form1.MyListviewItemStruct(6) {}
            .Count = 7
            .ExtractDataOfSelectedItemOnly = True
            ' -1 is outside the valid range of 0 to 6, so the list starts with no entry selected.
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh Routing IP RIP Show"

            .Item(0).NameText = "Flags"
            .Item(0).Switch = "flags"
            .Item(0).SyntaxID = 6
            .Item(0).Index = 0
            .Item(0).ExecuteOnDBLClick = True
            .Item(0).IsLeaf = True
            .Item(0).SubListviewItems = InitializeNetshRoutingIPRIPShowFlagsData()

            ' Global is the only entry here with no child list, so its SubListviewItems keeps its
            ' default value.
            .Item(1).NameText = "Global"
            .Item(1).Switch = "global"
            .Item(1).SyntaxID = 6
            .Item(1).Index = 1
            .Item(1).ExecuteOnDBLClick = True
            .Item(1).IsLeaf = True

            .Item(2).NameText = "GlobalStats"
            .Item(2).Switch = "globalstats"
            .Item(2).SyntaxID = 6
            .Item(2).Index = 2
            .Item(2).ExecuteOnDBLClick = True
            .Item(2).IsLeaf = True
            .Item(2).SubListviewItems = InitializeNetshRoutingIPRIPShowGlobalStatsData()

            ' Flags, GlobalStats and Interface set IsLeaf. IFBinding, IFStats and Neighbor do not,
            ' even though they also carry child lists.
            .Item(3).NameText = "IFBinding"
            .Item(3).Switch = "ifbinding"
            .Item(3).SyntaxID = 6
            .Item(3).Index = 3
            .Item(3).ExecuteOnDBLClick = True
            .Item(3).SubListviewItems = InitializeNetshRoutingIPRIPShowIFBindingData()

            .Item(4).NameText = "IFStats"
            .Item(4).Switch = "ifstats"
            .Item(4).SyntaxID = 6
            .Item(4).Index = 4
            .Item(4).ExecuteOnDBLClick = True
            .Item(4).SubListviewItems = InitializeNetshRoutingIPRIPShowIFStatsData()

            .Item(5).NameText = "Interface"
            .Item(5).Switch = "interface"
            .Item(5).SyntaxID = 6
            .Item(5).Index = 5
            .Item(5).ExecuteOnDBLClick = True
            .Item(5).IsLeaf = True
            .Item(5).SubListviewItems = InitializeNetshRoutingIPRIPShowInterfaceData()

            .Item(6).NameText = "Neighbor"
            .Item(6).Switch = "neighbor"
            .Item(6).SyntaxID = 6
            .Item(6).Index = 6
            .Item(6).ExecuteOnDBLClick = True
            .Item(6).SubListviewItems = InitializeNetshRoutingIPRIPShowNeighborData()

        End With

        Return temp
    End Function

End Module
