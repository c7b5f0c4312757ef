' Builds the single-entry level under netsh routing ipx rip delete, whose Filter entry holds the
' list built by the delete-filter initializer.
Option Compare Text
Option Explicit On
Option Strict On

Module Routing_IPX_RIP_Delete
    Public Function InitializeNetshRoutingIPXRIPDeleteData() As Form1.MyListviewItemsStruct
        Dim globalNetshRoutingIPXRIPDelete_Data As Form1.MyListviewItemsStruct = Nothing

        With globalNetshRoutingIPXRIPDelete_Data
            ReDim .Item(0)
            .Count = 1
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1

            With .Item(0)
                .NameText = "Filter"
                .Switch = "filter"
                ' SyntaxID 6 follows the 5 used on the rip level above, the same value as the
                ' other Filter entries.
                .SyntaxID = 6
                .Index = 0
                .SubListviewItems = Routing_IPX_RIP_Delete_Filter.InitializeNetshRoutingIPXRIPDeleteFilterData
            End With
        End With

        Return globalNetshRoutingIPXRIPDelete_Data
    End Function
End Module
