' Builds the listview data for the three netsh routing IP RIP set subcommands: flags, global and
' interface. Each entry's child list is built right away by calling its own initializer, so the
' whole set branch exists once this function returns.
Option Compare Text

Module Routing_IP_RIP_Set
    Public Function InitializeNetshRoutingIPRIPSetData() As Form1.MyListviewItemsStruct
        Dim temp As New Form1.MyListviewItemsStruct

        With temp
            ' An upper bound of 2 gives three slots, 0 to 2, which matches Count and the Index
            ' given to each entry.
            .Item = New Form1.MyListviewItemStruct(2) {}
            .Count = 3
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh Routing IP RIP Set"

            .Item(0).NameText = "Flags"
            .Item(0).Switch = "flags"
            .Item(0).SyntaxID = 6
            .Item(0).Index = 0
            .Item(0).SubListviewItems = InitializeNetshRoutingIPRIPSetFlagsData()

            .Item(1).NameText = "Global"
            .Item(1).Switch = "global"
            .Item(1).SyntaxID = 6
            .Item(1).Index = 1
            .Item(1).SubListviewItems = InitializeNetshRoutingIPRIPSetGlobalData()

            .Item(2).NameText = "Interface"
            .Item(2).Switch = "interface"
            .Item(2).SyntaxID = 6
            .Item(2).Index = 2
            .Item(2).SubListviewItems = InitializeNetshRoutingIPRIPSetInterfaceData()

        End With

        Return temp
    End Function


End Module
