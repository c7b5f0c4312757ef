' Builds the single-entry level under netsh routing ipx rip set, whose Filter entry holds the list
' from the set-filter initializer.
Option Compare Text
Option Explicit On
Option Strict On

Module Routing_IPX_RIP_Set
    Public Function InitializeNetshRoutingIPXRIPSetData() As Form1.MyListviewItemsStruct
        Dim globalNetshRoutingIPXRIPSet_Data As Form1.MyListviewItemsStruct = Nothing

        With globalNetshRoutingIPXRIPSet_Data
            ReDim .Item(0)
            .Count = 1
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1

            With .Item(0)
                .NameText = "Filter"
                .Switch = "filter"
                ' SyntaxID 6 continues from the 5 used on the level above.
                .SyntaxID = 6
                .Index = 0
                .SubListviewItems = Routing_IPX_RIP_Set_Filter.InitializeNetshRoutingIPXRIPSetFilterData
            End With
        End With

        Return globalNetshRoutingIPXRIPSet_Data
    End Function
End Module
