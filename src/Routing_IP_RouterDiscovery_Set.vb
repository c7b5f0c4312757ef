' Builds the single-entry list under router discovery set. Its interface entry, with SyntaxID 6,
' gets its parameter rows from Routing_IP_RouterDiscovery_Set_Interface when this function runs.
Option Compare Text
Option Explicit On
Option Strict On
Option Infer On


Imports CommandXpress.Form1


Module Routing_IP_RouterDiscovery_Set

    Public Function InitializeNetshRoutingIPRouterDiscoverySetData() As MyListviewItemsStruct

        Dim TmpListviewItems As New MyListviewItemsStruct


        With TmpListviewItems
            ' One slot at index 0, so Count is 1. The list is a menu, so
            ' ExtractDataOfSelectedItemOnly is True.
            ReDim .Item(0)
            .Count = 1
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh Routing IP RouterDiscovery Set"
            With .Item(0)
                .NameText = "Interface"
                .Switch = "interface"
                .SyntaxID = 6
                .Index = 0
                .SubListviewItems = Routing_IP_RouterDiscovery_Set_Interface.InitializeNetshRoutingIPRouterDiscoverySetInterfaceData
            End With

        End With

        Return TmpListviewItems

    End Function

End Module
