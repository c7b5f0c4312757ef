' Builds the end-of-branch table for setting a NAT interface: a required interface name, a mode
' picked from six fixed choices, and a help entry. It holds the same three items as the
' add-interface table, in the same slots and with the same SyntaxIDs 7 to 9, but Mode here is not
' marked required.
Option Compare Text
Option Explicit On

Module Routing_IP_NAT_Set_Interface

    Public Function InitializeNetshRoutingIPNATSetInterfaceData() As Form1.MyListviewItemsStruct
        Dim Routing_IP_NAT_Set_InterfaceData As New Form1.MyListviewItemsStruct
        Routing_IP_NAT_Set_InterfaceData.Count = 3
        ' Item(2) gives slots 0..2, matching Count 3.
        ReDim Routing_IP_NAT_Set_InterfaceData.Item(2)
        Routing_IP_NAT_Set_InterfaceData.ExtractDataOfSelectedItemOnly = False
        Routing_IP_NAT_Set_InterfaceData.IsEndOfBranch = True
        ' -1 lies outside 0..2, so no item starts selected.
        Routing_IP_NAT_Set_InterfaceData.CurrentlySelectedItem = -1
        Routing_IP_NAT_Set_InterfaceData.ParentName = "Netsh routing IP NAT Set Interface"

        With Routing_IP_NAT_Set_InterfaceData.Item(0)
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

        With Routing_IP_NAT_Set_InterfaceData.Item(1)
            .Index = 1
            .NameText = "Mode"
            .Switch = "mode="
            ' Type 4 pairs with the six-entry ComboBoxItems list filled next.
            .InputControlType = 4
            .QuoteIfSpace = True
            ' Six slots, Count 6; each label maps to a lower-case token without spaces, e.g.
            ' 'Address Only Firewall' to 'addressonlyfirewall'.
            ReDim .ComboBoxItems.Item(5)
            .ComboBoxItems.Count = 6
            .ComboBoxItems.Item(0).NameText = "Full"
            .ComboBoxItems.Item(0).Switch = "full"
            .ComboBoxItems.Item(1).NameText = "Address Only"
            .ComboBoxItems.Item(1).Switch = "addressonly"
            .ComboBoxItems.Item(2).NameText = "Private"
            .ComboBoxItems.Item(2).Switch = "private"
            .ComboBoxItems.Item(3).NameText = "FullFirewall"
            .ComboBoxItems.Item(3).Switch = "fullfirewall"
            .ComboBoxItems.Item(4).NameText = "Address Only Firewall"
            .ComboBoxItems.Item(4).Switch = "addressonlyfirewall"
            .ComboBoxItems.Item(5).NameText = "Firewall only"
            .ComboBoxItems.Item(5).Switch = "firewallonly"
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With

        With Routing_IP_NAT_Set_InterfaceData.Item(2)
            .Index = 2
            .NameText = "Help"
            .Switch = "/?"
            ' Help is set to ExecuteOnDBLClick and takes the help colour instead of
            ' GlobalItemGroup_1_BackgroundColoR_.
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 9
        End With

        Return Routing_IP_NAT_Set_InterfaceData
    End Function

End Module
