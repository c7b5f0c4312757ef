' Builds the single-entry level under netsh routing ipx sap delete, whose Filter entry holds the
' list from the SAP delete-filter initializer.
Option Compare Text
Option Explicit On
Option Strict On

Module Routing_IPX_SAP_Delete
    Public Function InitializeNetshRoutingIPXSAPDeleteData() As Form1.MyListviewItemsStruct
        Dim globalNetshRoutingIPXSAPDelete_Data As Form1.MyListviewItemsStruct = Nothing

        With globalNetshRoutingIPXSAPDelete_Data
            ReDim .Item(0)
            .Count = 1
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1

            With .Item(0)
                .NameText = "Filter"
                .Switch = "filter"
                ' SyntaxID 6 is the same value the other Filter entries carry.
                .SyntaxID = 6
                .Index = 0
                .SubListviewItems = Routing_IPX_SAP_Delete_Filter.InitializeNetshRoutingIPXSAPDeleteFilterData
            End With
        End With

        Return globalNetshRoutingIPXSAPDelete_Data
    End Function
End Module
