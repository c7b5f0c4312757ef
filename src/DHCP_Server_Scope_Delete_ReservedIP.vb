''' <summary>
''' Fills the leaf list under slot 4 of the scope delete list, labelled ReservedIP by the parent. It
''' allocates three items and fills them in slot order: two required inputs, the reserved address
''' and a MAC address, followed by a Help entry. Neither input sets a Switch, so Help is the only
''' item here that carries one.
''' </summary>
Module DHCP_Server_Scope_Delete_ReservedIP
	'Start of Netsh DHCP Server Scope Delete ReservedIP Data
	Public Function InitializeNetshDHCPServerScopeDeleteReservedIPData() As Form1.MyListviewItemsStruct
		With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems
			.COunt = 3
			' Here ReDim runs right after Count and before the list flags. The flags belong to the
			' list, not its items, so what matters is only that ReDim stays ahead of the .Item(n)
			' writes.
			ReDim .Item(2)
			.ExtractDataOfSelectedItemOnly = False
			.IsEndOfBranch = True
			' -1 is below the first index 0, so the list starts with no item selected.
			.CurrentlySelectedItem = -1
			.ParentName = "Netsh DHCP Server Scope Delete ReservedIP"
		End With

		With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems
			'ReservedIP
			.Item(0).Index = 0
			.Item(0).NameText = "ReservedIP"
			.Item(0).InputControlType = 1
			.Item(0).IsRequired = True
			.Item(0).QuoteIfSpace = True
			.Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
			.Item(0).SyntaxID = 8
		End With
		With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems
			'MACAddress
			.Item(1).Index = 1
			.Item(1).NameText = "MACAddress"
			.Item(1).InputControlType = 1
			.Item(1).IsRequired = True
			.Item(1).QuoteIfSpace = True
			.Item(1).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
			.Item(1).SyntaxID = 9
		End With
		With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems
			'Help Menu Item
			.Item(2).Index = 2
			.Item(2).NameText = "Help"
			.Item(2).Switch = "/?"
			.Item(2).ExecuteOnDBLClick = True
			.Item(2).PermanentBgColor = globalHelpItemBackgroundColor_
			.Item(2).IsHelpItem = True
			.Item(2).SyntaxID = 10
		End With
		'End of Netsh DHCP Server Scope Delete ReservedIP Data
	End Function
End Module
