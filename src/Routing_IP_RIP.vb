' Builds the seven-entry command list for the RIP level of the routing IP tree: add, delete, dump,
' install, set, show and uninstall, all with SyntaxID 5. Five entries get their child lists by
' calling a builder in a sibling module while this function runs. Building this list therefore
' builds those subtrees as well. Install and uninstall carry no child list and are marked as
' leaves. The list is returned with nothing selected.
Option Compare Text
Option Explicit On
Option Strict On
Option Infer On


Imports CommandXpress.Form1

Module Routing_IP_RIP

    Public Function InitializeNetshRoutingIPRIPData() As MyListviewItemsStruct

        Dim TmpListviewItems As New MyListviewItemsStruct


        With TmpListviewItems
            ' ReDim .Item(6) makes indices 0 to 6, which is seven slots, so Count is 7. Adding or
            ' removing an entry means changing both numbers and keeping each Index equal to its
            ' array position.
            ReDim .Item(6)
            .Count = 7
            .ExtractDataOfSelectedItemOnly = True
            ' -1 lies outside the valid range 0..Count-1, so the list starts with no entry
            ' selected.
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh Routing IP Rip"
            With .Item(0)
                .NameText = "Add"
                .Switch = "add"
                .SyntaxID = 5
                .Index = 0
                .SubListviewItems = Routing_IP_RIP_Add.InitializeNetshRoutingIPRIPAddData
            End With
            With .Item(1)
                .NameText = "Delete"
                .Switch = "delete"
                .SyntaxID = 5
                .Index = 1
                .SubListviewItems = Routing_IP_RIP_Delete.InitializeNetshRoutingIPRIPDeleteData
            End With
            With .Item(2)
                .NameText = "Dump"
                .Switch = "dump"
                .SyntaxID = 5
                .Index = 2
                .ExecuteOnDBLClick = True
                .SubListviewItems = Routing_IP_RIP_Dump.InitializeNetshRoutingIPRIPDumpData
            End With
            With .Item(3)
                .NameText = "Install"
                .Switch = "install"
                .SyntaxID = 5
                .Index = 3
                .ExecuteOnDBLClick = True
                ' Install has no SubListviewItems, so IsLeaf ends the path here. Like dump and
                ' uninstall, it is flagged to execute on double-click.
                .IsLeaf = True
            End With
            With .Item(4)
                .NameText = "Set"
                .Switch = "set"
                .SyntaxID = 5
                .Index = 4
                .SubListviewItems = Routing_IP_RIP_Set.InitializeNetshRoutingIPRIPSetData
            End With
            With .Item(5)
                .NameText = "Show"
                .Switch = "show"
                .SyntaxID = 5
                .Index = 5
                .SubListviewItems = Routing_IP_RIP_Show.InitializeNetshRoutingIPRIPShowData
            End With
            With .Item(6)
                .NameText = "Uninstall"
                .Switch = "uninstall"
                .SyntaxID = 5
                .Index = 6
                .ExecuteOnDBLClick = True
                .IsLeaf = True
            End With

        End With

        Return TmpListviewItems

    End Function

End Module
