''' <summary>
''' Fills the leaf list for the ExcludeRange subcommand at slot 0 of the scope delete list. The
''' parent function has already sized that list with ReDim .Item(5) before it calls here. The first
''' With block sets the list-level state and allocates three items. The next three blocks fill those
''' items in slot order: two required address fields, then a Help entry. Each block repeats the full
''' tree path, so a change to the tree layout must be made on every With line.
''' </summary>
Module DHCP_Server_Scope_Delete_ExcludeRange
	'Start of Netsh DHCP Server Scope Delete ExcludeRange Data
	Public Function InitializeNetshDHCPServerScopeDeleteExcludeRangeData() As Form1.MyListviewItemsStruct

		With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems
			' Count is one more than the ReDim upper bound below, giving slots 0 to 2, so the two
			' values must change together.
			.COunt = 3
			.ExtractDataOfSelectedItemOnly = False
			.IsEndOfBranch = True
			.CurrentlySelectedItem = -1
			.ParentName = "Netsh DHCP Server Scope Delete ExcludeRange"
			' ReDim without Preserve allocates fresh items, so it has to run before any .Item(n)
			' assignment below, or those writes would be discarded.
			ReDim .Item(2)
		End With

		With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems

			'Start ExcludeStartIPAddress
			.Item(0).Index = 0
			.Item(0).NameText = "ExcludeStartIPAddress"
			.Item(0).InputControlType = 1
			.Item(0).IsRequired = True
			.Item(0).QuoteIfSpace = True
			.Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
			.Item(0).SyntaxID = 8
		End With
		With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems
			'Start ExcludeEndIPAddress
			.Item(1).Index = 1
			.Item(1).NameText = "ExcludeEndIPAddress"
			.Item(1).InputControlType = 1
			.Item(1).IsRequired = True
			.Item(1).QuoteIfSpace = True
			.Item(1).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
			.Item(1).SyntaxID = 9
		End With
		With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems
			'Start Help Menu Item
			.Item(2).Index = 2
			.Item(2).NameText = "Help"
			.Item(2).Switch = "/?"
			.Item(2).ExecuteOnDBLClick = True
			.Item(2).IsHelpItem = True
			.Item(2).PermanentBgColor = globalHelpItemBackgroundColor_
			.Item(2).SyntaxID = 10
		End With
		'End of Netsh DHCP Server Scope Delete ExcludeRange Data
	End Function
End Module
