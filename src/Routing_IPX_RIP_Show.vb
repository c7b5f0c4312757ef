' Builds the single-entry level under netsh routing ipx rip show, whose Filter entry holds the
' list from the show-filter initializer.
Option Compare Text
Option Explicit On
Option Strict On

Module Routing_IPX_RIP_Show
    Public Function InitializeNetshRoutingIPXRIPShowData() As Form1.MyListviewItemsStruct
        Dim globalNetshRoutingIPXRIPShow_Data As Form1.MyListviewItemsStruct = Nothing

        With globalNetshRoutingIPXRIPShow_Data
            ReDim .Item(0)
            .Count = 1
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1

            With .Item(0)
                .NameText = "Filter"
                .Switch = "filter"
                ' SyntaxID 6 continues from the 5 on the level above.
                .SyntaxID = 6
                .Index = 0
                .SubListviewItems = Routing_IPX_RIP_Show_Filter.InitializeNetshRoutingIPXRIPShowFilterData
            End With
        End With

        Return globalNetshRoutingIPXRIPShow_Data
    End Function
End Module
