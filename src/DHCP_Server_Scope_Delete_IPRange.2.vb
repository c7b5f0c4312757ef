''' <summary>
''' Fills the leaf list under slot 1 of the scope delete list, the slot the parent labels IPRange
''' before calling this function. One block sets the list state and allocates three items. One block
''' per item then fills a required start address, a required end address and a Help entry in slot
''' order. Apart from the path index, names and ParentName, the values match the ExcludeRange list
''' item for item, including SyntaxID 8, 9 and 10.
''' </summary>
Module DHCP_Server_Scope_Delete_IPRange
	'Start of Netsh DHCP Server Scope Delete IPRange Data
	Public Function InitializeNetshDHCPServerScopeDeleteIPRangeData() As Form1.MyListviewItemsStruct

		With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems
			' 3 entries, matching ReDim .Item(2): start address, end address, Help.
			.COunt = 3
			.ExtractDataOfSelectedItemOnly = False
			.IsEndOfBranch = True
			' -1 lies below every valid index 0 to 2, so the list starts with no item selected.
			.CurrentlySelectedItem = -1
			.ParentName = "Netsh DHCP Server Scope Delete IPRange"
			' This must stay ahead of the .Item(n) writes below, because ReDim without Preserve
			' replaces the array and anything written to the old one would be lost.
			ReDim .Item(2)
		End With

		With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems

			'Start StartIPAddress
			.Item(0).Index = 0
			.Item(0).NameText = "StartIPAddress"
			.Item(0).InputControlType = 1
			.Item(0).IsRequired = True
			.Item(0).QuoteIfSpace = True
			.Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
			.Item(0).SyntaxID = 8

		End With
		With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems

			'Start EndIPAddress
			.Item(1).Index = 1
			.Item(1).NameText = "EndIPAddress"
			.Item(1).InputControlType = 1
			.Item(1).IsRequired = True
			.Item(1).QuoteIfSpace = True
			.Item(1).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
			.Item(1).SyntaxID = 9

		End With
		With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems
			'Start Help Menu Item
			.Item(2).Index = 2
			.Item(2).NameText = "Help"
			.Item(2).Switch = "/?"
			.Item(2).ExecuteOnDBLClick = True
			.Item(2).IsHelpItem = True
			.Item(2).PermanentBgColor = globalHelpItemBackgroundColor_
			.Item(2).SyntaxID = 10
		End With
		'End of Netsh DHCP Server Scope Delete IPRange Data
	End Function
End Module
