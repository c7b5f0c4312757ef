' Builds the menu level for the netsh routing ip autodhcp commands: a seven-entry list whose
' Switch fields hold the lower-case subcommand words. Add, Delete, Dump, Set and Show get their
' child lists by calling their builders right here. Building this list therefore builds every list
' beneath those five entries at the same moment. Install and Uninstall carry no child list and are
' flagged as leaves instead.
Option Compare Text
Option Strict On
Option Explicit On

Module Routing_IP_AutoDHCP
    Function InitializeNetshRoutingIPAutoDHCPData() As Form1.MyListviewItemsStruct

        Dim Temp As New Form1.MyListviewItemsStruct
        With Temp

            ' Upper bound 6 gives seven slots, indices 0 to 6, which is what Count below must
            ' match; adding a subcommand means raising both.
            .Item = New Form1.MyListviewItemStruct(6) {}

            .Count = 7

            .ExtractDataOfSelectedItemOnly = True
            ' -1 lies outside the valid range 0 to 6, so the list starts with no entry selected.
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh Routing"

            'add subswitch
            .Item(0).NameText = "Add"
            .Item(0).Switch = "add"
            .Item(0).SyntaxID = 5
            .Item(0).Index = 0
            .Item(0).SubListviewItems = Routing_IP_AutoDHCPAdd_Add.InitializeNetshRoutingIPAutoDHCPAddData()

            'delete subswitch
            .Item(1).NameText = "Delete"
            .Item(1).Switch = "delete"
            .Item(1).SyntaxID = 5
            .Item(1).Index = 1
            .Item(1).SubListviewItems = Routing_IP_AutoDHCP_Delete.InitializeNetshRoutingIPAutoDHCPDeleteData()

            'dump subswitch
            .Item(2).NameText = "Dump"
            .Item(2).Switch = "dump"
            .Item(2).SyntaxID = 5
            .Item(2).Index = 2
            ' Dump is flagged to run on double-click and still carries a child list, unlike
            ' Install and Uninstall, which run on double-click as leaves with no list.
            .Item(2).ExecuteOnDBLClick = True
            .Item(2).SubListviewItems = Routing_IP_AutoDHCP_Dump.InitializeNetshRoutingIPAutoDHCPDumpData()

            'install subswitch
            .Item(3).NameText = "Install"
            .Item(3).Switch = "install"
            .Item(3).SyntaxID = 5
            .Item(3).Index = 3
            .Item(3).ExecuteOnDBLClick = True
            .Item(3).IsLeaf = True

            'set subswitch
            .Item(4).NameText = "Set"
            .Item(4).Switch = "set"
            .Item(4).SyntaxID = 5
            .Item(4).Index = 4

            .Item(4).SubListviewItems = InitializeNetshRoutingIPAutoDHCPSetData()

            'show subswitch
            .Item(5).NameText = "Show"
            .Item(5).Switch = "show"
            .Item(5).SyntaxID = 5
            .Item(5).Index = 5
            .Item(5).SubListviewItems = InitializeNetshRoutingIPAutoDHCPShowData()

            'Uninstall subswitch
            .Item(6).NameText = "Uninstall"
            .Item(6).Switch = "uninstall"
            .Item(6).SyntaxID = 5
            .Item(6).Index = 6
            .Item(6).ExecuteOnDBLClick = True
            .Item(6).IsLeaf = True


        End With

        InitializeNetshRoutingIPAutoDHCPData = Temp
    End Function

End Module
