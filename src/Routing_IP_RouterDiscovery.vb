' Builds the six-entry command list for the router discovery level: add, delete, dump, set, show
' and uninstall. Add, delete, set and show each lead to a one-entry list holding an interface
' node, and that node's builder supplies the parameter rows. Dump leads straight to its own
' parameter list. Every child list is built eagerly when this function runs, and uninstall is the
' only leaf.
Option Compare Text
Option Explicit On
Option Strict On
Option Infer On


Imports CommandXpress.Form1


Module Routing_IP_RouterDiscovery

    Public Function InitializeNetshRoutingIPRouterDiscoveryData() As MyListviewItemsStruct

        Dim TmpListviewItems As New MyListviewItemsStruct


        With TmpListviewItems
            ' Six slots, indices 0 to 5, match Count = 6. There is no install entry here, unlike
            ' the RIP list, so uninstall sits at index 5.
            ReDim .Item(5)
            .Count = 6
            .ExtractDataOfSelectedItemOnly = True
            ' Starting at -1 leaves no entry selected, the same as every other list in this tree.
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh Routing IP RouterDiscovery"
            With .Item(0)
                .NameText = "Add"
                .Switch = "add"
                .SyntaxID = 5
                .Index = 0
                .SubListviewItems = Routing_IP_RouterDiscovery_Add.InitializeNetshRoutingIPRouterDiscoveryAddData
            End With
            With .Item(1)
                .NameText = "Delete"
                .Switch = "delete"
                .SyntaxID = 5
                .Index = 1
                .SubListviewItems = Routing_IP_RouterDiscovery_Delete.InitializeNetshRoutingIPRouterDiscoveryDeleteData
            End With
            With .Item(2)
                .NameText = "Dump"
                .Switch = "dump"
                .SyntaxID = 5
                .Index = 2
                ' Dump both executes on double-click and carries a child list, the output-file
                ' parameters built by Routing_IP_RouterDiscovery_Dump.
                .ExecuteOnDBLClick = True
                .SubListviewItems = Routing_IP_RouterDiscovery_Dump.InitializeNetshRoutingIPRouterDiscoveryDumpData
            End With
            With .Item(3)
                .NameText = "Set"
                .Switch = "set"
                .SyntaxID = 5
                .Index = 3
                .SubListviewItems = Routing_IP_RouterDiscovery_Set.InitializeNetshRoutingIPRouterDiscoverySetData
            End With
            With .Item(4)
                .NameText = "Show"
                .Switch = "show"
                .SyntaxID = 5
                .Index = 4
                .SubListviewItems = Routing_IP_RouterDiscovery_Show.InitializeNetshRoutingIPRouterDiscoveryShowData
            End With
            With .Item(5)
                .NameText = "Uninstall"
                .Switch = "uninstall"
                .SyntaxID = 5
                .Index = 5
                .ExecuteOnDBLClick = True
                .IsLeaf = True
            End With

        End With

        Return TmpListviewItems

    End Function

End Module
