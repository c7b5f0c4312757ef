' Builds the two-entry Netsh Routing IP NAT Show menu. Global is a double-click leaf, and
' Interface gets its parameter list from the Show Interface module when this function runs.
Option Compare Text

Imports Microsoft.Win32
Imports System
Imports System.Reflection

Module Routing_IP_NAT_Show
    Public Function InitializeNetshRoutingIPNATShowData() As Form1.MyListviewItemsStruct
        With InitializeNetshRoutingIPNATShowData

            .Item = New Form1.MyListviewItemStruct(1) {}

            .Count = 2

            .ExtractDataOfSelectedItemOnly = True

            .CurrentlySelectedItem = -1

            .ParentName = "Netsh Routing IP NAT Show"


            .Item(0).NameText = "Global"
            .Item(0).Switch = "global"
            .Item(0).SyntaxID = 6
            .Item(0).Index = 0
            ' Global has no child list, so it is flagged both for double-click execution and as a
            ' leaf.
            .Item(0).ExecuteOnDBLClick = True
            .Item(0).IsLeaf = True


            .Item(1).NameText = "Interface"
            .Item(1).Switch = "interface"
            .Item(1).SyntaxID = 6
            .Item(1).Index = 1

            .Item(1).SubListviewItems = Routing_IP_NAT_Show_Interface.InitializeNetshRoutingIPNATShowInterfaceData() 'Go to the sub items of this menu

        End With
    End Function
End Module
