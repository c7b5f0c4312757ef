' Builds the end-of-branch parameter table for deleting a NAT address range: two text inputs, the
' interface name and the start address, followed by a help entry.
Option Compare Text
Option Explicit On

Module Routing_IP_NAT_Delete_AddressRange

    Public Function InitializeNetshRoutingIPNATDeleteAddressRangeData() As Form1.MyListviewItemsStruct
        Dim Routing_IP_NAT_Delete_AddressRangeData As New Form1.MyListviewItemsStruct
        Routing_IP_NAT_Delete_AddressRangeData.Count = 3
        ' Item(2) gives three slots, matching Count 3.
        ReDim Routing_IP_NAT_Delete_AddressRangeData.Item(2)
        ' False here, whereas the menu tables set it True; this table is also marked as the end of
        ' its branch.
        Routing_IP_NAT_Delete_AddressRangeData.ExtractDataOfSelectedItemOnly = False
        Routing_IP_NAT_Delete_AddressRangeData.IsEndOfBranch = True
        ' -1 is outside 0..2, so no item starts selected.
        Routing_IP_NAT_Delete_AddressRangeData.CurrentlySelectedItem = -1
        Routing_IP_NAT_Delete_AddressRangeData.ParentName = "Netsh routing IP NAT Delete AddressRange"

        With Routing_IP_NAT_Delete_AddressRangeData.Item(0)
            .Index = 0
            .NameText = "InterfaceName"
            .Switch = "name="
            ' Name and start share the same settings apart from Switch and SyntaxID, and both are
            ' marked required.
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With

        With Routing_IP_NAT_Delete_AddressRangeData.Item(1)
            .Index = 1
            .NameText = "StartIP"
            .Switch = "start="
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With

        With Routing_IP_NAT_Delete_AddressRangeData.Item(2)
            .Index = 2
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 11
        End With

        Return Routing_IP_NAT_Delete_AddressRangeData
    End Function

End Module
