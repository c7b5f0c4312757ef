Module DHCP_Server_Scope_Delete_Lease
	'Start of Netsh DHCP Server Scope Delete Lease Data
	Public Function InitializeNetshDHCPServerScopeDeleteLeaseData() As Form1.MyListviewItemsStruct

		' Slot 2 of the Delete list; Lease has one required parameter plus Help.
		With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems
			' 2 entries for ReDim .Item(1), slots 0 and 1.
			.COunt = 2
			.ExtractDataOfSelectedItemOnly = False
			.IsEndOfBranch = True
			.CurrentlySelectedItem = -1
			.ParentName = "Netsh DHCP Server Scope Delete Lease"
			ReDim .Item(1)
		End With

		With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems

			'Start IPAddress
			.Item(0).Index = 0
			.Item(0).NameText = "IPAddress"
			.Item(0).InputControlType = 1
			.Item(0).IsRequired = True
			.Item(0).QuoteIfSpace = True
			.Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
			.Item(0).SyntaxID = 8
		End With
		With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems
			'Start Help Menu Item
			.Item(1).Index = 1
			.Item(1).NameText = "Help"
			.Item(1).Switch = "/?"
			.Item(1).ExecuteOnDBLClick = True
			.Item(1).IsHelpItem = True
			.Item(1).PermanentBgColor = globalHelpItemBackgroundColor_
			.Item(1).SyntaxID = 9
		End With
		'End of Netsh DHCP Server Scope Delete Lease Data
	End Function
End Module
