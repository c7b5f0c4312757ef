' Builds the single-entry list under router discovery delete. Its interface entry, with SyntaxID
' 6, takes its parameter rows from Routing_IP_RouterDiscovery_Delete_Interface, which is built
' when this function runs.
Option Compare Text
Option Explicit On
Option Strict On
Option Infer On


Imports CommandXpress.Form1


Module Routing_IP_RouterDiscovery_Delete

    Public Function InitializeNetshRoutingIPRouterDiscoveryDeleteData() As MyListviewItemsStruct

        Dim TmpListviewItems As New MyListviewItemsStruct


        With TmpListviewItems
            ' Index 0 is the only slot, so Count is 1 and the entry's Index is 0.
            ReDim .Item(0)
            .Count = 1
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh Routing IP RouterDiscovery Delete"
            With .Item(0)
                .NameText = "Interface"
                .Switch = "interface"
                .SyntaxID = 6
                .Index = 0
                .SubListviewItems = Routing_IP_RouterDiscovery_Delete_Interface.InitializeNetshRoutingIPRouterDiscoveryDeleteInterfaceData
            End With

        End With

        Return TmpListviewItems

    End Function

End Module
