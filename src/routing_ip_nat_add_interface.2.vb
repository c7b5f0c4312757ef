' Builds the end-of-branch parameter table for adding a NAT interface: a required interface name,
' a required mode picked from six fixed choices, and a help entry. Every item sets Index to its
' own array slot. Without Option Compare Text, this module uses the project's comparison setting.
Option Explicit On

Module Routing_IP_NAT_Add_Interface

    Public Function InitializeNetshRoutingIPNATAddInterfaceData() As Form1.MyListviewItemsStruct
        Dim Routing_IP_NAT_Add_InterfaceData As New Form1.MyListviewItemsStruct
        Routing_IP_NAT_Add_InterfaceData.Count = 3
        ReDim Routing_IP_NAT_Add_InterfaceData.Item(3)
        Routing_IP_NAT_Add_InterfaceData.ExtractDataOfSelectedItemOnly = False
		Routing_IP_NAT_Add_InterfaceData.IsEndOfBranch = True
		Routing_IP_NAT_Add_InterfaceData.CurrentlySelectedItem = -1
		Routing_IP_NAT_Add_InterfaceData.ParentName = "Netsh Routing IP NAT Add Interface"

		With Routing_IP_NAT_Add_InterfaceData.Item(0)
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

		With Routing_IP_NAT_Add_InterfaceData.Item(1)
			.Index = 1
			.NameText = "Mode"
			.Switch = "mode="
			' InputControlType 4 goes with the ComboBoxItems list filled below, while the name
			' item above uses type 1 and gets no list.
			.InputControlType = 4
			.QuoteIfSpace = True
			.IsRequired = True
            ' ReDim Item(5) makes six slots, matching Count 6, and each slot pairs a display label
            ' with its token, e.g. slot 1 'Address Only' with 'addressonly'.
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

		With Routing_IP_NAT_Add_InterfaceData.Item(2)
			.Index = 2
			.NameText = "Help"
			.Switch = "/?"
			.ExecuteOnDBLClick = True
			' Help uses the help colour and the /? switch instead of the group colour, and is not
			' marked required.
			.PermanentBgColor = globalHelpItemBackgroundColor_
			.IsHelpItem = True
            .SyntaxID = 9
		End With

		Return Routing_IP_NAT_Add_InterfaceData
	End Function

End Module
