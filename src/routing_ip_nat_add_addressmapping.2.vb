Option Explicit On

''' <summary>
''' Fills one MyListviewItemsStruct that describes the netsh command for adding a NAT address
''' mapping. It holds three required free-text parameters followed by a Help entry. The module keeps
''' no fields, so each call of its one function builds a new set from scratch and returns it with
''' nothing selected.
''' </summary>
Module Routing_IP_NAT_Add_AddressMapping

    ''' <summary>
    ''' Builds the parameters for adding an address mapping. The name, public address and private
    ''' address are all required, since the mapping pairs one public address with one private one.
    ''' </summary>
    Public Function InitializeNetshRoutingIPNATAddAddressMappingData() As Form1.MyListviewItemsStruct
        Dim Routing_IP_NAT_Add_AddressMappingData As New Form1.MyListviewItemsStruct
        Routing_IP_NAT_Add_AddressMappingData.Count = 4
        ReDim Routing_IP_NAT_Add_AddressMappingData.Item(4)
        Routing_IP_NAT_Add_AddressMappingData.ExtractDataOfSelectedItemOnly = False
        Routing_IP_NAT_Add_AddressMappingData.IsEndOfBranch = True
        ' -1 lies below every index used here, 0 to 3, so the set starts with no entry chosen.
        Routing_IP_NAT_Add_AddressMappingData.CurrentlySelectedItem = -1
        Routing_IP_NAT_Add_AddressMappingData.ParentName = "Netsh routing IP NAT Add AddressMapping"

        ' Each entry's Index repeats its array slot. A parameter's Switch is the token its value
        ' follows, e.g. public= followed by the address typed.
        With Routing_IP_NAT_Add_AddressMappingData.Item(0)
            .Index = 0
            .NameText = "InterfaceName"
            .Switch = "name="
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            ' Every value-taking entry in this set turns this flag on, while the Help entry leaves
            ' it unset.
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With

        With Routing_IP_NAT_Add_AddressMappingData.Item(1)
            .Index = 1
            .NameText = "Public"
            .Switch = "public="
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With

        With Routing_IP_NAT_Add_AddressMappingData.Item(2)
            .Index = 2
            .NameText = "Private"
            .Switch = "private="
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
            .SyntaxID = 9
        End With

        ' Help takes no value, so it has no input type or required flag. It gets the help colour
        ' instead of the group colour and passes /?, the netsh switch for showing a command's
        ' usage.
        With Routing_IP_NAT_Add_AddressMappingData.Item(3)
            .Index = 3
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 12
        End With

        Return Routing_IP_NAT_Add_AddressMappingData
    End Function

End Module
