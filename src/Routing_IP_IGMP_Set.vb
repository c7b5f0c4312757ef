' Builds the two-entry branch list for the IGMP set command, with 'global' at index 0 and
' 'interface' at index 1. Each entry holds the leaf list returned by its own initializer, and both
' leaf lists are built again on every call.
Option Compare Text
Option Explicit Off

Imports System

Module Routing_IP_IGMP_Set

#Region "Functions"

#End Region

#Region "Globals"

#End Region


#Region "Properties"

    Public Function InitializeNetshRoutingIPIGMPSetData() As Form1.MyListviewItemsStruct

        Dim result As New Form1.MyListviewItemsStruct

        ' The initializer creates both elements already constructed, so Count 2 matches the array
        ' length. Both entries share SyntaxID 6.
        result.Item = New Form1.MyListviewItemStruct() {New Form1.MyListviewItemStruct(), New Form1.MyListviewItemStruct()}
        result.Count = 2

        result.ExtractDataOfSelectedItemOnly = True

        result.CurrentlySelectedItem = -1
        result.ParentName = "Netsh Routing IP IGMP Set"

        'global
        result.Item(0).NameText = "Global"
        result.Item(0).Switch = "global"
        result.Item(0).SyntaxID = 6
        result.Item(0).Index = 0
        result.Item(0).SubListviewItems = InitializeNetshRoutingIPIGMPSetGlobalData()

        'interface
        result.Item(1).NameText = "Interface"
        result.Item(1).Switch = "interface"
        result.Item(1).SyntaxID = 6
        result.Item(1).Index = 1
        result.Item(1).SubListviewItems = InitializeNetshRoutingIPIGMPSetInterfaceData()

        Return result
    End Function

#End Region

#Region "Events"

#End Region

End Module
