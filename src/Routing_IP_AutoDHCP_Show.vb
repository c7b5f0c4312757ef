' Builds the two-entry show level under autodhcp. Global is a leaf that runs on double-click.
' Interface gets its option list from its builder, called while this list is built. Upper bound 1
' gives two slots to match Count = 2.
Option Compare Text
Option Strict On
Option Explicit On

Module Routing_IP_AutoDHCP_Show
    Function InitializeNetshRoutingIPAutoDHCPShowData() As Form1.MyListviewItemsStruct

        Dim Temp As New Form1.MyListviewItemsStruct
        With Temp

            .Item = New Form1.MyListviewItemStruct(1) {}

            .Count = 2

            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh Routing"

            'global subswitch
            .Item(0).NameText = "Global"
            .Item(0).Switch = "global"
            .Item(0).SyntaxID = 6
            .Item(0).Index = 0
            .Item(0).ExecuteOnDBLClick = True
            .Item(0).IsLeaf = True

            'interface subswitch
            .Item(1).NameText = "Interface"
            .Item(1).Switch = "interface"
            .Item(1).SyntaxID = 6
            .Item(1).Index = 1
            .Item(1).SubListviewItems = Routing_IP_AutoDHCP_Show_Interface.InitializeNetshRoutingIPAutoDHCPShowInterfaceData()

        End With


        InitializeNetshRoutingIPAutoDHCPShowData = Temp
    End Function

End Module
