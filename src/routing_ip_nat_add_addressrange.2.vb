Option Explicit On

''' <summary>
''' Fills one MyListviewItemsStruct for the netsh command that adds a NAT address range, in the
''' order name, start, end, mask, then Help. All four parameters are free-text and required, are
''' quoted when they hold a space, and share the group 1 colour. The module holds no state, so each
''' call builds a new set from scratch. The set is returned with no entry selected.
''' </summary>
Module Routing_IP_NAT_Add_AddressRange

    ''' <summary>
    ''' Builds the parameters for adding an address range. The interface name, start, end and
    ''' mask= are all required.
    ''' </summary>
    Public Function InitializeNetshRoutingIPNATAddAddressRangeData() As Form1.MyListviewItemsStruct
        Dim Routing_IP_NAT_Add_AddressRangeData As New Form1.MyListviewItemsStruct
        Routing_IP_NAT_Add_AddressRangeData.Count = 5
        ReDim Routing_IP_NAT_Add_AddressRangeData.Item(5)
        Routing_IP_NAT_Add_AddressRangeData.ExtractDataOfSelectedItemOnly = False
        Routing_IP_NAT_Add_AddressRangeData.IsEndOfBranch = True
        ' No entry is picked yet, since -1 is below index 0, the first slot.
        Routing_IP_NAT_Add_AddressRangeData.CurrentlySelectedItem = -1
        Routing_IP_NAT_Add_AddressRangeData.ParentName = "Netsh routing IP NAT Add AddressRange"

        With Routing_IP_NAT_Add_AddressRangeData.Item(0)
            .Index = 0
            .NameText = "InterfaceName"
            .Switch = "name="
            ' Type 1 is used for every free-entry value in these builders. The only other type, 4,
            ' comes with a ComboBoxItems list.
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
            ' SyntaxID counts up from 7, one past the 6 used by the parent's subcommand entries.
            .SyntaxID = 7
        End With

        With Routing_IP_NAT_Add_AddressRangeData.Item(1)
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

        With Routing_IP_NAT_Add_AddressRangeData.Item(2)
            .Index = 2
            .NameText = "EndIP"
            .Switch = "end="
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
            .SyntaxID = 9
        End With

        ' mask= is the last value-taking entry, and its SyntaxID 10 ends the run 7, 8, 9, 10 that
        ' follows entry order.
        With Routing_IP_NAT_Add_AddressRangeData.Item(3)
            .Index = 3
            .NameText = "SubnetMask"
            .Switch = "mask="
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
            .SyntaxID = 10
        End With

        ' Help sits last, after every parameter, and takes no value. Its ID 13 does not continue
        ' the 7 to 10 run used by the parameters.
        With Routing_IP_NAT_Add_AddressRangeData.Item(4)
            .Index = 4
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 13
        End With

        Return Routing_IP_NAT_Add_AddressRangeData
    End Function

End Module
