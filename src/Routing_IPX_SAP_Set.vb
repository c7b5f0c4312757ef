' Builds the single-entry level under SAP Set: one item, Filter with switch filter and SyntaxID 6,
' that carries the parameter list built by Routing_IPX_SAP_Set_Filter.
Option Strict On
Option Explicit On 

Module Routing_IPX_SAP_Set

''' <summary>
''' InitializeNetshRoutingIPXSAPSetData
''' </summary>
Public Function InitializeNetshRoutingIPXSAPSetData() As Form1.MyListviewItemsStruct

    With InitializeNetshRoutingIPXSAPSetData
        ReDim .Item(0)
        .Count = 1
        .ExtractDataOfSelectedItemOnly = True
        .CurrentlySelectedItem = -1
        .Item(0).NameText = "Filter"
        .Item(0).Switch = "filter"
        .Item(0).SyntaxID = 6
        .Item(0).Index = 0
        .Item(0).SubListviewItems = Routing_IPX_SAP_Set_Filter.InitializeNetshRoutingIPXSAPSetFilterData()
    End With

End Function

End Module
