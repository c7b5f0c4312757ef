Option Compare Text
Option Explicit On

''' <summary>
''' Fills one MyListviewItemsStruct for the netsh command that deletes a NAT port mapping, with four
''' required parameters and a Help entry. It mirrors the add form without the private address and
''' port. The protocol is a fixed tcp or udp choice, and the rest are free-text. The module holds no
''' state, so each call returns a newly built set with no entry selected.
''' </summary>
Module Routing_IP_NAT_Delete_PortMapping

    ''' <summary>
    ''' Builds the parameters for deleting a port mapping. The interface name, protocol, public
    ''' address and port are all marked required, as in the add form.
    ''' </summary>
    Public Function InitializeNetshRoutingIPNATDeletePortMappingData() As Form1.MyListviewItemsStruct
        Dim Routing_IP_NAT_Delete_PortMappingData As New Form1.MyListviewItemsStruct
        Routing_IP_NAT_Delete_PortMappingData.Count = 5
        ' Upper bound 4 gives five slots for Count 5: four parameters at 0 to 3, and Help at 4.
        ReDim Routing_IP_NAT_Delete_PortMappingData.Item(4)
        Routing_IP_NAT_Delete_PortMappingData.ExtractDataOfSelectedItemOnly = False
        Routing_IP_NAT_Delete_PortMappingData.IsEndOfBranch = True
        Routing_IP_NAT_Delete_PortMappingData.CurrentlySelectedItem = -1
        Routing_IP_NAT_Delete_PortMappingData.ParentName = "Netsh routing IP NAT Delete PortMapping"

        With Routing_IP_NAT_Delete_PortMappingData.Item(0)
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

        With Routing_IP_NAT_Delete_PortMappingData.Item(1)
            .Index = 1
            .NameText = "Protocol"
            .Switch = "proto="
            ' Type 4 pairs with the ComboBoxItems list below, while the other parameters use type
            ' 1.
            .InputControlType = 4
            .QuoteIfSpace = True
            .IsRequired = True
            ' Upper bound 1 gives the two choices tcp and udp. Count stays 2.
            ReDim .ComboBoxItems.Item(1)
            .ComboBoxItems.Count = 2
            ' Slot 0 is TCP and slot 1 is UDP, the same order as in the add form, so a given
            ' choice index means the same protocol in both.
            .ComboBoxItems.Item(0).NameText = "TCP"
            .ComboBoxItems.Item(0).Switch = "tcp"
            .ComboBoxItems.Item(1).NameText = "UDP"
            .ComboBoxItems.Item(1).Switch = "udp"
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With

        With Routing_IP_NAT_Delete_PortMappingData.Item(2)
            .Index = 2
            .NameText = "PublicIP"
            ' This is required here, as publicip= is in the add form.
            .Switch = "publicip="
            ' Here IsRequired is set before InputControlType, unlike the other entries. Each field
            ' is set once inside the With block, so the order does not change the result.
            .IsRequired = True
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
            .SyntaxID = 9
        End With

        With Routing_IP_NAT_Delete_PortMappingData.Item(3)
            .Index = 3
            .NameText = "PublicPort"
            .Switch = "publicport="
            .IsRequired = True
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
            .SyntaxID = 10
        End With

        ' Help comes last with SyntaxID 13, the same ID the add form's Help uses, and takes no
        ' input.
        With Routing_IP_NAT_Delete_PortMappingData.Item(4)
            .Index = 4
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 13
        End With

        Return Routing_IP_NAT_Delete_PortMappingData
    End Function

End Module
