' Builds the single-entry list under router discovery show. Its interface entry leads to
' Routing_IP_RouterDiscovery_Show_Interface, which is built while this function runs.
Option Compare Text
Option Explicit On
Option Strict On
Option Infer On


Imports CommandXpress.Form1


Module Routing_IP_RouterDiscovery_Show

    Public Function InitializeNetshRoutingIPRouterDiscoveryShowData() As MyListviewItemsStruct

        Dim TmpListviewItems As New MyListviewItemsStruct


        With TmpListviewItems
            ReDim .Item(0)
            .Count = 1
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh Routing IP RouterDiscovery Show"
            With .Item(0)
                .NameText = "Interface"
                .Switch = "interface"
                .SyntaxID = 6
                .Index = 0
                ' This interface entry both executes on double-click and carries a child list. The
                ' add, delete and set interface entries carry only the child list.
                .ExecuteOnDBLClick = True
                .SubListviewItems = Routing_IP_RouterDiscovery_Show_Interface.InitializeNetshRoutingIPRouterDiscoveryShowInterfaceData
            End With

        End With

        Return TmpListviewItems

    End Function

End Module
