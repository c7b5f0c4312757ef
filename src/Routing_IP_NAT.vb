' Builds the Netsh Routing IP NAT command menu as a seven-entry list. Each entry carries a display
' name, a lowercase command switch, a SyntaxID of 5 and its own position as Index. Add, Delete,
' Dump, Set and Show fill SubListviewItems by calling their sibling modules, so building this
' level builds the whole NAT subtree beneath it at once. Install and Uninstall have no child list
' and are marked as leaves. Option Compare Text makes string comparisons in this module
' case-insensitive.
Option Compare Text

Imports Microsoft.Win32
Imports System
Imports System.Reflection

Module Routing_IP_NAT
    Public Function InitializeNetshRoutingIPNATData() As Form1.MyListviewItemsStruct
        With InitializeNetshRoutingIPNATData

            ' Bounds of 6 give seven elements, indexes 0 to 6. Count and each Index set below must
            ' stay in step with this size when entries are added or removed.
            .Item = New Form1.MyListviewItemStruct(6) {}

            .Count = 7

            .ExtractDataOfSelectedItemOnly = True

            .CurrentlySelectedItem = -1

            .ParentName = "Netsh Routing IP"


            .Item(0).NameText = "Add"
            .Item(0).Switch = "add"
            .Item(0).SyntaxID = 5
            .Item(0).Index = 0

            .Item(0).SubListviewItems = Routing_IP_NAT_Add.InitializeNetshRoutingIPNATAddData() 'Go to the sub items of this menu


            .Item(1).NameText = "Delete"
            .Item(1).Switch = "delete"
            .Item(1).SyntaxID = 5
            .Item(1).Index = 1

            .Item(1).SubListviewItems = Routing_IP_NAT_Delete.InitializeNetshRoutingIPNATDeleteData() 'Go to the sub items of this menu


            .Item(2).NameText = "Dump"
            .Item(2).Switch = "dump"
            .Item(2).SyntaxID = 5
            .Item(2).Index = 2
            ' Dump is flagged for double-click execution yet still has a child list, unlike the
            ' two leaves.
            .Item(2).ExecuteOnDBLClick = True

            .Item(2).SubListviewItems = Routing_IP_NAT_Dump.InitializeNetshRoutingIPNATDumpData() 'Go to the sub items of this menu


            .Item(3).NameText = "Install"
            .Item(3).Switch = "install"
            .Item(3).SyntaxID = 5
            .Item(3).Index = 3
            .Item(3).ExecuteOnDBLClick = True
            .Item(3).IsLeaf = True


            .Item(4).NameText = "Set"
            .Item(4).Switch = "set"
            .Item(4).SyntaxID = 5
            .Item(4).Index = 4

            .Item(4).SubListviewItems = Routing_IP_NAT_Set.InitializeNetshRoutingIPNATSetData() 'Go to the sub items of this menu


            .Item(5).NameText = "Show"
            .Item(5).Switch = "show"
            .Item(5).SyntaxID = 5
            .Item(5).Index = 5

            .Item(5).SubListviewItems = Routing_IP_NAT_Show.InitializeNetshRoutingIPNATShowData() 'Go to the sub items of this menu


            .Item(6).NameText = "Uninstall"
            .Item(6).Switch = "uninstall"
            .Item(6).SyntaxID = 5
            .Item(6).Index = 6
            .Item(6).ExecuteOnDBLClick = True
            .Item(6).IsLeaf = True


        End With
    End Function
End Module
