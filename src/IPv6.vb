' Fills the eleven-entry command list under the Netsh Interface IPv6 node of the shared
' NetCommandsVirtualListviewTree_, at path 7, 3, 4, with one entry per subcommand. For each entry
' that has its own subcommands, it then calls that subcommand's module, which writes into the same
' global tree at this path plus the entry's index. Each child module's path must therefore match
' the slot set here. Entries marked IsLeaf get no child call.
Imports System.Security

Friend Module IPv6

#Region "Node: Netsh_Interface_IPv6"

    Function InitializeNetshInterfaceIPv6Data() As Form1.MyListviewItemsStruct
        ' Works in place on the global tree, so the arrays along the path 7, 3, 4 must already be
        ' allocated when this runs.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems
            ' ReDim without Preserve clears any existing entries, so it must come before the child
            ' calls that fill .Item(n).SubListviewItems; Count is kept equal to the 11 slots, 0 to
            ' 10.
            ReDim .Item(10)
            .Count = 11
            .ExtractDataOfSelectedItemOnly = True
            .ParentName = "Netsh Interface IPv6"
            .CurrentlySelectedItem = -1

            .Item(0).NameText = "6to4"
            .Item(0).Switch = "6to4"
            .Item(0).SyntaxID = 4
            .Item(0).Index = 0
            IPv6_6to4.InitializeNetshInterfaceIPv66to4Data()

            .Item(1).NameText = "Add"
            .Item(1).Switch = "add"
            .Item(1).SyntaxID = 5
            .Item(1).Index = 1
            IPv6_IPv6_Add.InitializeNetshInterfaceIPv6IPv6AddData()

            .Item(2).NameText = "Delete"
            .Item(2).Switch = "delete"
            .Item(2).SyntaxID = 5
            .Item(2).Index = 2
            IPv6_IPv6_Delete.InitializeNetshInterfaceIPv6IPv6DeleteData()

            .Item(3).NameText = "Dump"
            .Item(3).Switch = "dump"
            .Item(3).SyntaxID = 5
            .Item(3).Index = 3
            .Item(3).ExecuteOnDBLClick = True
            IPv6_IPv6_Dump.InitializeNetshInterfaceIPv6IPv6DumpData()

            .Item(4).NameText = "Install"
            .Item(4).Switch = "install"
            .Item(4).SyntaxID = 5
            .Item(4).Index = 4
            .Item(4).ExecuteOnDBLClick = True
            ' A leaf entry has no subcommand list, so no child initializer is called for it.
            .Item(4).IsLeaf = True

            .Item(5).NameText = "ISATAP"
            .Item(5).Switch = "isatap"
            .Item(5).SyntaxID = 4
            .Item(5).Index = 5
            IPv6_ISATAP.InitializeNetshInterfaceIPv6ISATAPData()

            .Item(6).NameText = "Renew"
            .Item(6).Switch = "renew"
            .Item(6).SyntaxID = 5
            .Item(6).Index = 6
            .Item(6).ExecuteOnDBLClick = True
            IPv6_IPv6_Renew.InitializeNetshInterfaceIPv6IPv6RenewData()

            .Item(7).NameText = "Reset"
            .Item(7).Switch = "reset"
            .Item(7).SyntaxID = 5
            .Item(7).Index = 7
            .Item(7).ExecuteOnDBLClick = True
            .Item(7).IsLeaf = True

            .Item(8).NameText = "Set"
            .Item(8).Switch = "set"
            .Item(8).SyntaxID = 5
            .Item(8).Index = 8
            IPv6_IPv6_Set.InitializeNetshInterfaceIPv6IPv6SetData()

            .Item(9).NameText = "Show"
            .Item(9).Switch = "show"
            .Item(9).SyntaxID = 5
            .Item(9).Index = 9
            IPv6_IPv6_Show.InitializeNetshInterfaceIPv6IPv6ShowData()

            .Item(10).NameText = "Uninstall"
            .Item(10).Switch = "uninstall"
            .Item(10).SyntaxID = 5
            .Item(10).Index = 10
            .Item(10).ExecuteOnDBLClick = True
            .Item(10).IsLeaf = True
        End With
    End Function

#End Region

End Module
