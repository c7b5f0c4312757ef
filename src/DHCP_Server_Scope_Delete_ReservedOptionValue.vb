''' <summary>
''' Fills the leaf list under slot 5 of the scope delete list, which the parent labels ResOptValue
''' with the switch reservedoptionvalue. It sizes the list to five items. It then fills two required
''' inputs (reserved address and option code), two optional name fields and a Help entry. Slots 1 to
''' 4 copy the OptionValue list's settings apart from Index and SyntaxID. A change to those items in
''' one list therefore has a matching place in the other.
''' </summary>
Module DHCP_Server_Scope_Delete_ReservedOptionValue

	'Start of Netsh DHCP Server Scope Delete ReservedOptionValue Data
	Public Function InitializeNetshDHCPServerScopeDeleteReservedOptionValueData() As Form1.MyListviewItemsStruct
		With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems
			' 5 entries for ReDim .Item(4). The list is the OptionValue list with ReservedIP put
			' first, so every later Index and SyntaxID is one higher: OptionCode goes from 8 to 9
			' and Help from 11 to 12.
			.COunt = 5
			.ExtractDataOfSelectedItemOnly = False
			.IsEndOfBranch = True
			.CurrentlySelectedItem = -1
			.ParentName = "Netsh DHCP Server Scope Delete ReservedOptionValue"
			' ReDim .Item(4) gives slots 0 to 4, matching Count 5. It must precede the item writes
			' because ReDim without Preserve starts a new array.
			ReDim .Item(4)
		End With

		With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems
			'ReservedIP
			.Item(0).Index = 0
			.Item(0).NameText = "ReservedIP"
			.Item(0).InputControlType = 1
			.Item(0).IsRequired = True
			.Item(0).QuoteIfSpace = True
			.Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
			' This entry matches slot 0 of the ReservedIP list in every setting, SyntaxID 8
			' included.
			.Item(0).SyntaxID = 8
		End With
		With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems
			'Start OptionCode
			.Item(1).Index = 1
			.Item(1).NameText = "OptionCode"
			.Item(1).InputControlType = 1
			.Item(1).IsRequired = True
			.Item(1).QuoteIfSpace = True
			.Item(1).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
			.Item(1).SyntaxID = 9
		End With

		With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems
			'Start UserName
			.Item(2).Index = 2
			.Item(2).NameText = "UserName"
			.Item(2).Switch = "user="
			.Item(2).InputControlType = 1
			' UserName and VendorName are the only items here that set no IsRequired, and both set
			' ConcatenateTextValueToPrevText.
			.Item(2).ConcatenateTextValueToPrevText = True
			.Item(2).QuoteIfSpace = True
			.Item(2).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
			.Item(2).SyntaxID = 10
		End With

		With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems
			'Start VendorName
			.Item(3).Index = 3
			.Item(3).NameText = "VendorName"
			.Item(3).Switch = "vendor="
			.Item(3).InputControlType = 1
			.Item(3).QuoteIfSpace = True
			.Item(3).PermanentBgColor = globalItemGroup_2_BackgroundColoR_
			' As in the OptionValue list, VendorName alone uses the group 2 colour, while the
			' other inputs use group 1.
			.Item(3).ConcatenateTextValueToPrevText = True
			.Item(3).SyntaxID = 11
		End With
		With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems
			'Start Help Menu Item
			.Item(4).Index = 4
			.Item(4).NameText = "Help"
			.Item(4).Switch = "/?"
			.Item(4).ExecuteOnDBLClick = True
			.Item(4).IsHelpItem = True
			.Item(4).PermanentBgColor = globalHelpItemBackgroundColor_
			.Item(4).SyntaxID = 12
		End With
		'End of Netsh DHCP Server Scope Delete ReservedOptionValue Data
	End Function
End Module
