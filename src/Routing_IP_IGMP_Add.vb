' Builds the one-entry branch list for the IGMP add command. Its only entry, 'interface', holds as
' its sub-list the twelve-entry leaf list returned by
' InitializeNetshRoutingIPIGMPAddInterfaceData.
Option Compare Text
Option Explicit Off

Imports System

Module Routing_IP_IGMP_Add

#Region "Functions"

#End Region

#Region "Globals"

#End Region


#Region "Properties"

    Public Function InitializeNetshRoutingIPIGMPAddData() As Form1.MyListviewItemsStruct

        Dim result As New Form1.MyListviewItemsStruct

        ' The array initializer creates the single element already constructed, so no separate New
        ' is needed before its fields are set.
        result.Item = New Form1.MyListviewItemStruct() {New Form1.MyListviewItemStruct}
        result.Count = 1

        result.ExtractDataOfSelectedItemOnly = True

        result.CurrentlySelectedItem = -1
        result.ParentName = "Netsh Routing IP IGMP Add"

        'interface
        result.Item(0).NameText = "Interface"
        result.Item(0).Switch = "interface"
        result.Item(0).SyntaxID = 6
        result.Item(0).Index = 0
        result.Item(0).SubListviewItems = InitializeNetshRoutingIPIGMPAddInterfaceData()



        Return result
    End Function

#End Region

#Region "Events"

#End Region

End Module
