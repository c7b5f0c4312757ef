' Builds the single-entry list under router discovery add. Its only entry, interface with SyntaxID
' 6, takes its parameter rows from Routing_IP_RouterDiscovery_Add_Interface, which is called while
' this list is built.
Option Compare Text
Option Explicit On
Option Strict On
Option Infer On


Imports CommandXpress.Form1


Module Routing_IP_RouterDiscovery_Add

    Public Function InitializeNetshRoutingIPRouterDiscoveryAddData() As MyListviewItemsStruct

        Dim TmpListviewItems As New MyListviewItemsStruct


        With TmpListviewItems
            ' One slot at index 0, so Count is 1. ExtractDataOfSelectedItemOnly stays True, as in
            ' the other command-menu lists.
            ReDim .Item(0)
            .Count = 1
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh Routing IP RouterDiscovery Add"
            With .Item(0)
                .NameText = "Interface"
                .Switch = "interface"
                .SyntaxID = 6
                .Index = 0
                .SubListviewItems = Routing_IP_RouterDiscovery_Add_Interface.InitializeNetshRoutingIPRouterDiscoveryAddInterfaceData
            End With

        End With

        Return TmpListviewItems

    End Function

End Module
