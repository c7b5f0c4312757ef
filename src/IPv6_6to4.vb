''' <summary>
''' Builds the four-entry menu under slot 0 of the Netsh IPv6 list (Dump, Reset, Set, Show) and then
''' runs each branch's own initializer. Only Dump's initializer result is kept, as its child list;
''' the Set and Show results are not used.
''' </summary>
Module IPv6_6to4
Function InitializeNetshInterfaceIPv66to4Data() As Form1.MyListviewItemsStruct


    ' The new four-slot array drops whatever this list held, so each branch's children must be
    ' filled after it, as the calls below are.
    With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems
        .Item = New Form1.MyListviewItemStruct() {Nothing, Nothing, Nothing, Nothing}
        .Count = 4
        .ExtractDataOfSelectedItemOnly = True
        .CurrentlySelectedItem = -1
        .ParentName = "Netsh IPv6 6to4"


        .Item(0).NameText = "Dump"
        .Item(0).Switch = "dump"
        .Item(0).SyntaxID = 5
        .Item(0).Index = 0
        .Item(0).ExecuteOnDBLClick = True

        'dump item
        .Item(0).SubListviewItems = IPv6_6to4_Dump.InitializeNetshInterfaceIPv66to4DumpData()

        .Item(1).NameText = "Reset"
        .Item(1).Switch = "reset"
        .Item(1).SyntaxID = 5
        .Item(1).Index = 1
        .Item(1).ExecuteOnDBLClick = True
        .Item(1).IsLeaf = True

        .Item(2).NameText = "Set"
        .Item(2).Switch = "set"
        .Item(2).SyntaxID = 5
        .Item(2).Index = 2


        Call IPv6_6to4_set.InitializeNetshInterfaceIPv66to4SetData()


        .Item(3).NameText = "Show"
        .Item(3).Switch = "show"
        .Item(3).SyntaxID = 5
        .Item(3).Index = 3

        Call IPv6_6to4_Show.InitializeNetshInterfaceIPv66to4ShowData()

    End With

End Function
End Module
