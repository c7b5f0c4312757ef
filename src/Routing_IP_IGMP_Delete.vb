' Builds the one-entry branch list for the IGMP delete command. Its 'interface' entry takes its
' sub-list from InitializeNetshRoutingIPIGMPDeleteInterfaceData, which is called once each time
' this list is built.
Option Compare Text
Option Explicit Off

Imports System

Module Routing_IP_IGMP_Delete

#Region "Functions"

#End Region

#Region "Globals"

#End Region


#Region "Properties"

    Public Function InitializeNetshRoutingIPIGMPDeleteData() As Form1.MyListviewItemsStruct

        Dim result As New Form1.MyListviewItemsStruct

        ' The array initializer yields one element that is already constructed, which matches
        ' Count 1.
        result.Item = New Form1.MyListviewItemStruct() {New Form1.MyListviewItemStruct}
        result.Count = 1

        result.ExtractDataOfSelectedItemOnly = True

        result.CurrentlySelectedItem = -1
        result.ParentName = "Netsh Routing IP IGMP Delete"

        'interface
        result.Item(0).NameText = "Interface"
        result.Item(0).Switch = "interface"
        result.Item(0).SyntaxID = 6
        result.Item(0).Index = 0
        result.Item(0).SubListviewItems = InitializeNetshRoutingIPIGMPDeleteInterfaceData()

        Return result
    End Function

#End Region

#Region "Events"

#End Region

End Module
