Option Compare Text
Option Explicit On

''' <summary>
''' Fills one MyListviewItemsStruct for the netsh command that adds a NAT port mapping, with six
''' required parameters and a trailing Help entry. Five of them are free-text. The protocol is a
''' fixed choice whose list pairs a shown label with the token that goes after proto=. Entries run
''' name, proto, then the public address and port, then the private address and port, and SyntaxID
''' follows that order from 7 to 12. The module holds no state, so each call returns a freshly built
''' set with nothing selected.
''' </summary>
Module Routing_IP_NAT_Add_PortMapping

    ''' <summary>
    ''' Builds the parameters for adding a port mapping. All six are required: the interface, the
    ''' protocol, and an address and port on each side.
    ''' </summary>
    Public Function InitializeNetshRoutingIPNATAddPortMappingData() As Form1.MyListviewItemsStruct
        Dim Routing_IP_NAT_Add_PortMappingData As New Form1.MyListviewItemsStruct
        Routing_IP_NAT_Add_PortMappingData.Count = 7
        ' Upper bound 6 gives seven slots, six parameters plus Help. Count must match.
        ReDim Routing_IP_NAT_Add_PortMappingData.Item(6)
        Routing_IP_NAT_Add_PortMappingData.ExtractDataOfSelectedItemOnly = False
        Routing_IP_NAT_Add_PortMappingData.IsEndOfBranch = True
        ' -1 marks no selection, since the valid indexes here are 0 to 6.
        Routing_IP_NAT_Add_PortMappingData.CurrentlySelectedItem = -1
        Routing_IP_NAT_Add_PortMappingData.ParentName = "Netsh routing IP NAT Add PortMapping"

        ' Each With block fills the slot whose number it also writes to Index, so moving an entry
        ' means changing both.
        With Routing_IP_NAT_Add_PortMappingData.Item(0)
            .Index = 0
            .NameText = "InterfaceName"
            .Switch = "name="
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
            ' SyntaxID counts up from 7, one past the 6 used by the parent's subcommand entries.
            .SyntaxID = 7
        End With

        With Routing_IP_NAT_Add_PortMappingData.Item(1)
            .Index = 1
            .NameText = "Protocol"
            ' Only tcp or udp are offered. The label is shown and the lowercase token follows
            ' proto=, e.g. proto=tcp.
            .Switch = "proto="
            ' Type 4 pairs with the ComboBoxItems list filled below, unlike the type 1 free-entry
            ' values.
            .InputControlType = 4
            .QuoteIfSpace = True
            .IsRequired = True
            ' The bound of 1 and the Count of 2 both cover the two slots, 0 for TCP and 1 for UDP.
            ' Adding a protocol means raising both.
            ReDim .ComboBoxItems.Item(1)
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item(0).NameText = "TCP"
            .ComboBoxItems.Item(0).Switch = "tcp"
            .ComboBoxItems.Item(1).NameText = "UDP"
            .ComboBoxItems.Item(1).Switch = "udp"
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With

        ' The public side comes first, with publicip= and publicport= at indexes 2 and 3 and the
        ' private pair at 4 and 5.
        With Routing_IP_NAT_Add_PortMappingData.Item(2)
            .Index = 2
            .NameText = "PublicIP"
            .Switch = "publicip="
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
            .SyntaxID = 9
        End With

        With Routing_IP_NAT_Add_PortMappingData.Item(3)
            .Index = 3
            .NameText = "PublicPort"
            .Switch = "publicport="
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
            .SyntaxID = 10
        End With

        With Routing_IP_NAT_Add_PortMappingData.Item(4)
            .Index = 4
            .NameText = "PrivateIP"
            .Switch = "privateip="
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
            .SyntaxID = 11
        End With

        With Routing_IP_NAT_Add_PortMappingData.Item(5)
            .Index = 5
            .NameText = "PrivatePort"
            .Switch = "privateport="
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
            .SyntaxID = 12
        End With

        ' Help takes no input and is not required. It uses the help colour, sends /?, and is the
        ' only entry flagged ExecuteOnDBLClick and IsHelpItem.
        With Routing_IP_NAT_Add_PortMappingData.Item(6)
            .Index = 6
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 13
        End With

        Return Routing_IP_NAT_Add_PortMappingData
    End Function

End Module
