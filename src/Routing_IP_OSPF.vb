' Builds the menu level under "Netsh Routing IP OSPF" as a list of seven entries, one for each
' subcommand, all tagged with SyntaxID 5. Five entries (Add, Delete, Dump, Set and Show) get their
' child lists by calling the initializer in the matching module, so one call to this function
' builds the whole OSPF subtree before it returns. Install and Uninstall have no child list; they
' are flagged as leaves and for double-click execution instead.
Option Compare Text
Option Explicit On 

Imports CommandXpress.Form1

Module Routing_IP_OSPF

    ' Netsh routing ip ospf
    Public Function InitializeNetshRoutingIPOSPFData() As MyListviewItemsStruct


        Dim CurrentListviewItems As MyListviewItemsStruct
        ' ReDim takes an upper bound, so 7 - 1 gives slots 0 through 6; Count on the next line
        ' must stay equal to that number when an entry is added or removed.
        ReDim CurrentListviewItems.Item(7 - 1)
        CurrentListviewItems.Count = 7
        CurrentListviewItems.ExtractDataOfSelectedItemOnly = True
        ' -1 lies outside 0..Count-1, so at construction no entry is named as current.
        CurrentListviewItems.CurrentlySelectedItem = -1
        CurrentListviewItems.ParentName = "Netsh Routing IP OSPF"

        CurrentListviewItems.Item(0).NameText = "Add"
        CurrentListviewItems.Item(0).Switch = "add"
        CurrentListviewItems.Item(0).SyntaxID = 5
        CurrentListviewItems.Item(0).Index = 0

        ' The child list is built here by a direct call, so any failure inside that initializer
        ' appears while this OSPF list is being built.
        CurrentListviewItems.Item(0).SubListviewItems = Routing_IP_OSPF_Add.InitializeNetshRoutingIPOSPFAddData

        CurrentListviewItems.Item(1).NameText = "Delete"
        CurrentListviewItems.Item(1).Switch = "delete"
        CurrentListviewItems.Item(1).SyntaxID = 5
        CurrentListviewItems.Item(1).Index = 1

        CurrentListviewItems.Item(1).SubListviewItems = Routing_IP_OSPF_Delete.InitializeNetshRoutingIPOSPFDeleteData

        CurrentListviewItems.Item(2).NameText = "Dump"
        CurrentListviewItems.Item(2).Switch = "dump"
        CurrentListviewItems.Item(2).SyntaxID = 5
        CurrentListviewItems.Item(2).Index = 2
        ' Dump has the double-click flag and also keeps a child list; unlike Install and
        ' Uninstall, it is not marked as a leaf.
        CurrentListviewItems.Item(2).ExecuteOnDBLClick = True

        CurrentListviewItems.Item(2).SubListviewItems = Routing_IP_OSPF_Dump.InitializeNetshRoutingIPOSPFDumpData

        CurrentListviewItems.Item(3).NameText = "Install"
        CurrentListviewItems.Item(3).Switch = "install"
        CurrentListviewItems.Item(3).SyntaxID = 5
        CurrentListviewItems.Item(3).Index = 3
        CurrentListviewItems.Item(3).ExecuteOnDBLClick = True
        CurrentListviewItems.Item(3).IsLeaf = True


        CurrentListviewItems.Item(4).NameText = "Set"
        CurrentListviewItems.Item(4).Switch = "set"
        CurrentListviewItems.Item(4).SyntaxID = 5
        CurrentListviewItems.Item(4).Index = 4

        CurrentListviewItems.Item(4).SubListviewItems = Routing_IP_OSPF_Set.InitializeNetshRoutingIPOSPFSetData

        CurrentListviewItems.Item(5).NameText = "Show"
        CurrentListviewItems.Item(5).Switch = "show"
        CurrentListviewItems.Item(5).SyntaxID = 5
        CurrentListviewItems.Item(5).Index = 5

        CurrentListviewItems.Item(5).SubListviewItems = Routing_IP_OSPF_Show.InitializeNetshRoutingIPOSPFShowData

        CurrentListviewItems.Item(6).NameText = "Uninstall"
        CurrentListviewItems.Item(6).Switch = "uninstall"
        CurrentListviewItems.Item(6).SyntaxID = 5
        CurrentListviewItems.Item(6).Index = 6
        CurrentListviewItems.Item(6).ExecuteOnDBLClick = True
        CurrentListviewItems.Item(6).IsLeaf = True


        Return CurrentListviewItems

    End Function

End Module
