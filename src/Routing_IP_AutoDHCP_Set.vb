' Builds the two-entry set level under autodhcp, Global and Interface, each with an option list
' produced by calling its builder while this list is built. The array upper bound 1 gives two
' slots, matching Count = 2.
Option Compare Text
Option Strict On
Option Explicit On

Module Routing_IP_AutoDHCP_Set
    Function InitializeNetshRoutingIPAutoDHCPSetData() As Form1.MyListviewItemsStruct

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
            ' Of the two entries, only Global is also marked to run on double-click while still
            ' opening its own option list.
            .Item(0).ExecuteOnDBLClick = True
            .Item(0).SubListviewItems = InitializeNetshRoutingIPAutoDHCPSetGlobalData()

            'interface subswitch
            .Item(1).NameText = "Interface"
            .Item(1).Switch = "interface"
            .Item(1).SyntaxID = 6
            .Item(1).Index = 1
            .Item(1).SubListviewItems = InitializeNetshRoutingIPAutoDHCPSetInterfaceData()

        End With


        InitializeNetshRoutingIPAutoDHCPSetData = Temp
    End Function

End Module
