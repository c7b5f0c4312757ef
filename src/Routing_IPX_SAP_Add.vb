' Builds the single-entry level under netsh routing ipx sap add, whose Filter entry holds the list
' built by the SAP add-filter initializer.
Option Compare Text
Option Explicit On
Option Strict On

Module Routing_IPX_SAP_Add
    Public Function InitializeNetshRoutingIPXSAPAddData() As Form1.MyListviewItemsStruct
        Dim globalNetshRoutingIPXSAPAdd_Data As Form1.MyListviewItemsStruct = Nothing

        With globalNetshRoutingIPXSAPAdd_Data
            ReDim .Item(0)
            .Count = 1
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1

            With .Item(0)
                .NameText = "Filter"
                .Switch = "filter"
                ' SyntaxID 6 matches the value used on the Filter entries of the rip tree.
                .SyntaxID = 6
                .Index = 0
                .SubListviewItems = Routing_IPX_SAP_Add_Filter.InitializeNetshRoutingIPXSAPAddFilterData
            End With
        End With

        Return globalNetshRoutingIPXSAPAdd_Data
    End Function
End Module
