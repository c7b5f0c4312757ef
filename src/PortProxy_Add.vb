' Fills the command-tree level reached through Item(7), Item(3), Item(5) and Item(0) with four
' child nodes named v4tov4, v4tov6, v6tov4 and v6tov6. Each node is then handed to its own
' initializer, which builds that node's sub-list. The list is sized before any node is written.
' Each node's fields are set before its initializer runs, so the code below each node always finds
' an existing parent.
Option Compare Text

#Region " Option Statements "

Option Explicit On
Option Strict On
Option Infer Off

#End Region

Module PortProxy_Add

    Friend Function InitializeNetshInterfacePortProxyAddData() As Form1.MyListviewItemsStruct

#Region " Netsh Interface PortProxy Add Declaration "

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(0).SubListviewItems
            ' ReDim .Item(3) creates indices 0 through 3, which is four slots and matches Count =
            ' 4. Every .Item(0..3) access below would fail with an index error if it ran before
            ' this line.
            ReDim .Item(3)
            .Count = 4
            .ExtractDataOfSelectedItemOnly = True
            ' The value -1 lies outside the 0..3 range, so no child counts as selected when the
            ' list is first built.
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh Interface PortProxy Add"
        End With

#End Region

#Region " Netsh Interface PortProxy Add v4tov4 "

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(0).SubListviewItems.Item(0)
            .NameText = "v4tov4"
            .Switch = "v4tov4"
            .SyntaxID = 6
            .Index = 0
        End With

        InitializeNetshInterfacePortProxyAddv4tov4Data()

#End Region

#Region " Netsh Interface PortProxy Add v4tov6 "

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(0).SubListviewItems.Item(1)
            .NameText = "v4tov6"
            .Switch = "v4tov6"
            .SyntaxID = 6
            .Index = 1
        End With

        InitializeNetshInterfacePortProxyAddv4tov6Data()

#End Region

#Region " Netsh Interface PortProxy Add v6tov4 "

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(0).SubListviewItems.Item(2)
            .NameText = "v6tov4"
            .Switch = "v6tov4"
            .SyntaxID = 6
            .Index = 2
        End With

        InitializeNetshInterfacePortProxyAddv6tov4Data()

#End Region

#Region " Netsh Interface PortProxy Add v6tov6 "

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(0).SubListviewItems.Item(3)
            .NameText = "v6tov6"
            .Switch = "v6tov6"
            .SyntaxID = 6
            .Index = 3
        End With

        InitializeNetshInterfacePortProxyAddv6tov6Data()

#End Region

    End Function

End Module
