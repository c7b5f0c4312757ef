' Builds the sibling of the add branch: slot Item(1) under the same Item(7), Item(3), Item(5) path
' gets four nodes, v4tov4 through v6tov6, and each node is followed by a call to its own
' initializer. Those initializers, in the PortProxy_Delete_* modules, reach their lists through
' these same indices. A node's position here (Index 0 to 3) must therefore stay in step with the
' path each initializer uses.
Option Compare Text

#Region " Option Statements "

Option Explicit On
Option Strict On
Option Infer Off

#End Region

Module PortProxy_Delete

    Friend Function InitializeNetshInterfacePortProxyDeleteData() As Form1.MyListviewItemsStruct

#Region " Netsh Interface PortProxy Delete Declaration "

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems
            ' Creates four slots, indices 0 to 3. This must run before the node blocks below,
            ' because each of them writes into an element of this array.
            ReDim .Item(3)
            .Count = 4
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh Interface PortProxy Delete"
        End With

#End Region

#Region " Netsh Interface PortProxy Delete v4tov4 "

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(0)
            .NameText = "v4tov4"
            .Switch = "v4tov4"
            ' All four nodes share SyntaxID 6, the same value the add branch gives its nodes.
            .SyntaxID = 6
            .Index = 0
        End With

        InitializeNetshInterfacePortProxyDeletev4tov4Data()

#End Region

#Region " Netsh Interface PortProxy Delete v4tov6 "

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(1)
            .NameText = "v4tov6"
            .Switch = "v4tov6"
            .SyntaxID = 6
            .Index = 1
        End With

        InitializeNetshInterfacePortProxyDeletev4tov6Data()

#End Region

#Region " Netsh Interface PortProxy Delete v6tov4 "

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(2)
            .NameText = "v6tov4"
            .Switch = "v6tov4"
            .SyntaxID = 6
            .Index = 2
        End With

        InitializeNetshInterfacePortProxyDeletev6tov4Data()

#End Region

#Region " Netsh Interface PortProxy Delete v6tov6 "

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(5).SubListviewItems.Item(1).SubListviewItems.Item(3)
            .NameText = "v6tov6"
            .Switch = "v6tov6"
            .SyntaxID = 6
            .Index = 3
        End With

        InitializeNetshInterfacePortProxyDeletev6tov6Data()

#End Region

    End Function

End Module
