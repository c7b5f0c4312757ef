' Builds the single-entry level under SAP Show: its Filter item, with SyntaxID 6, carries the
' parameter list built by Routing_IPX_SAP_Show_Filter.
Option Strict On
Option Explicit On 

Module Routing_IPX_SAP_Show

''' <summary>
''' InitializeNetshRoutingIPXSAPShowData
''' </summary>
Public Function InitializeNetshRoutingIPXSAPShowData() As Form1.MyListviewItemsStruct

    With InitializeNetshRoutingIPXSAPShowData
        ReDim .Item(0)
        .Count = 1
        .ExtractDataOfSelectedItemOnly = True
        .CurrentlySelectedItem = -1
        .Item(0).NameText = "Filter"
        .Item(0).Switch = "filter"
        .Item(0).SyntaxID = 6
        .Item(0).Index = 0
        .Item(0).SubListviewItems = Routing_IPX_SAP_Show_Filter.InitializeNetshRoutingIPXSAPShowFilterData()
    End With

End Function

End Module
