''' <summary>
''' Builds the nine-command Netsh IPv6 menu level, filling each entry's display text, command switch
''' and flags, then calling the matching child initializer for entries that branch further. Install,
''' Reset and Uninstall run directly on double-click, are marked as leaves and get no initializer;
''' Dump and Renew also run on double-click but still get child lists.
''' </summary>
Module IPv6_IPv6


    Function InitializeNetshInterfaceIPv6IPv6Data() As Form1.MyListviewItemsStruct

        ' Array slot and Index differ here. Index runs 0 to 8 in menu order, while the filled
        ' slots are 1 to 4 and 6 to 10, the slots the child initializers fill, so Add is slot 1
        ' but listed first.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems
            ' Slots 0 and 5 stay at their default value, and Count is 9, the number of named
            ' entries, not the array length of 11. Because this assignment replaces the whole
            ' array, it must run before the 6to4 initializer, which writes its list under slot 0
            ' here, or that list is lost.
            .Item = New Form1.MyListviewItemStruct() {Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing}
            .Count = 9
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh IPv6"


            .Item(1).NameText = "Add"
            .Item(1).Switch = "add"
            .Item(1).SyntaxID = 5
            .Item(1).Index = 0


            ' Called only after slot 1 is set, since the Add children are written under this slot;
            ' the returned value is ignored.
            Call IPv6_IPv6_Add.InitializeNetshInterfaceIPv6IPv6AddData()

            .Item(2).NameText = "Delete"
            .Item(2).Switch = "delete"
            .Item(2).SyntaxID = 5
            .Item(2).Index = 1

            Call IPv6_IPv6_Delete.InitializeNetshInterfaceIPv6IPv6DeleteData()

            .Item(3).NameText = "Dump"
            .Item(3).Switch = "dump"
            .Item(3).SyntaxID = 5
            .Item(3).Index = 2
            .Item(3).ExecuteOnDBLClick = True

            Call IPv6_IPv6_Dump.InitializeNetshInterfaceIPv6IPv6DumpData()

            .Item(4).NameText = "Install"
            .Item(4).Switch = "install"
            .Item(4).SyntaxID = 5
            .Item(4).Index = 3
            .Item(4).ExecuteOnDBLClick = True
            .Item(4).IsLeaf = True

            .Item(6).NameText = "Renew"
            .Item(6).Switch = "renew"
            .Item(6).SyntaxID = 5
            .Item(6).Index = 4
            .Item(6).ExecuteOnDBLClick = True

            Call IPv6_IPv6_Renew.InitializeNetshInterfaceIPv6IPv6RenewData()

            .Item(7).NameText = "Reset"
            .Item(7).Switch = "reset"
            .Item(7).SyntaxID = 5
            .Item(7).Index = 5
            .Item(7).ExecuteOnDBLClick = True
            .Item(7).IsLeaf = True

            .Item(8).NameText = "Set"
            .Item(8).Switch = "set"
            .Item(8).SyntaxID = 5
            .Item(8).Index = 6


            Call IPv6_IPv6_Set.InitializeNetshInterfaceIPv6IPv6SetData()

            .Item(9).NameText = "Show"
            .Item(9).Switch = "show"
            .Item(9).SyntaxID = 5
            .Item(9).Index = 7


            Call IPv6_IPv6_Show.InitializeNetshInterfaceIPv6IPv6ShowData()

            .Item(10).NameText = "Uninstall"
            .Item(10).Switch = "uninstall"
            .Item(10).SyntaxID = 5
            .Item(10).Index = 8
            .Item(10).ExecuteOnDBLClick = True
            .Item(10).IsLeaf = True

        End With

    End Function


End Module
