Option Compare Text
Option Explicit On

''' <summary>
''' Fills one MyListviewItemsStruct for the netsh command that deletes a NAT address mapping, with
''' two required free-text parameters and a Help entry. It keeps no state, so each call builds a new
''' set, returned with no entry selected.
''' </summary>
Module Routing_IP_NAT_Delete_AddressMapping

    ''' <summary>
    ''' Builds the parameters for deleting an address mapping. The interface name and the public
    ''' address together pick the mapping, so both are required.
    ''' </summary>
    Public Function InitializeNetshRoutingIPNATDeleteAddressMappingData() As Form1.MyListviewItemsStruct
        Dim Routing_IP_NAT_Delete_AddressMappingData As New Form1.MyListviewItemsStruct
        Routing_IP_NAT_Delete_AddressMappingData.Count = 3
        ' Upper bound 2 gives three slots, matching Count 3: two parameters at 0 and 1, and Help
        ' at 2.
        ReDim Routing_IP_NAT_Delete_AddressMappingData.Item(2)
        Routing_IP_NAT_Delete_AddressMappingData.ExtractDataOfSelectedItemOnly = False
        Routing_IP_NAT_Delete_AddressMappingData.IsEndOfBranch = True
        Routing_IP_NAT_Delete_AddressMappingData.CurrentlySelectedItem = -1
        Routing_IP_NAT_Delete_AddressMappingData.ParentName = "Netsh routing NAT Delete AddressMapping"

        With Routing_IP_NAT_Delete_AddressMappingData.Item(0)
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

        With Routing_IP_NAT_Delete_AddressMappingData.Item(1)
            .Index = 1
            ' NameText is PublicIP while the switch stays public=, the same token the add form
            ' uses for this value.
            .NameText = "PublicIP"
            ' Only the public address is asked for here. The add form also takes private=.
            .Switch = "public="
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With

        ' Help alone takes no value and uses the help colour. Its SyntaxID 11 does not follow the
        ' 7, 8 run of the parameters.
        With Routing_IP_NAT_Delete_AddressMappingData.Item(2)
            .Index = 2
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 11
        End With

        Return Routing_IP_NAT_Delete_AddressMappingData
    End Function

End Module
