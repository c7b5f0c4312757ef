' Builds the end-of-branch table for deleting a NAT interface, which takes only a required
' interface name plus a help entry.
Option Compare Text
Option Explicit On

Module Routing_IP_NAT_Delete_Interface

    Public Function InitializeNetshRoutingIPNATDeleteInterfaceData() As Form1.MyListviewItemsStruct
        Dim Routing_IP_NAT_Delete_InterfaceData As New Form1.MyListviewItemsStruct
        Routing_IP_NAT_Delete_InterfaceData.Count = 2
        ' Item(1) gives two slots, matching Count 2.
        ReDim Routing_IP_NAT_Delete_InterfaceData.Item(1)
        Routing_IP_NAT_Delete_InterfaceData.ExtractDataOfSelectedItemOnly = False
        Routing_IP_NAT_Delete_InterfaceData.IsEndOfBranch = True
        ' -1 leaves both slots unselected at the start.
        Routing_IP_NAT_Delete_InterfaceData.CurrentlySelectedItem = -1
        Routing_IP_NAT_Delete_InterfaceData.ParentName = "Netsh routing IP NAT Delete Interface"

        ' This name item matches the first item of the add-interface and set-interface tables in
        ' Switch, flags and SyntaxID 7.
        With Routing_IP_NAT_Delete_InterfaceData.Item(0)
            .Index = 0
            .NameText = "InterfaceName"
            .Switch = "name="
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With

        ' The help entry is not marked required and takes its colour from
        ' globalHelpItemBackgroundColor_.
        With Routing_IP_NAT_Delete_InterfaceData.Item(1)
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 9
        End With

        Return Routing_IP_NAT_Delete_InterfaceData
    End Function

End Module
