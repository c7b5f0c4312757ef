''' <summary>
''' Fills the leaf list under slot 3 of the scope delete list, labelled OptionValue by the parent.
''' After sizing the list to four items, it fills one required option code, two optional name fields
''' and a Help entry, in slot order. The two name fields carry their own Switch text and set
''' ConcatenateTextValueToPrevText. The option code has no Switch and is the only input that sets
''' IsRequired.
''' </summary>
Module DHCP_Server_Scope_Delete_OptionValue
	'Start of Netsh DHCP Server Scope Delete OptionValue Data
	Public Function InitializeNetshDHCPServerScopeDeleteOptionValueData() As Form1.MyListviewItemsStruct

		With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems
			' 4 entries for ReDim .Item(3): OptionCode, UserName, VendorName, Help.
			.COunt = 4
			.ExtractDataOfSelectedItemOnly = False
			.IsEndOfBranch = True
			.CurrentlySelectedItem = -1
			.ParentName = "Netsh DHCP Server Scope Delete OptionValue"
			' ReDim replaces the item array without Preserve, so it must come before the four item
			' blocks below.
			ReDim .Item(3)
		End With

		With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems

			'Start OptionCode
			.Item(0).Index = 0
			.Item(0).NameText = "OptionCode"
			.Item(0).InputControlType = 1
			.Item(0).IsRequired = True
			.Item(0).QuoteIfSpace = True
			.Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
			.Item(0).SyntaxID = 8
		End With
		With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems
			'Start UserName
			.Item(1).Index = 1
			.Item(1).NameText = "UserName"
			' Unlike OptionCode, this item sets no IsRequired and adds a Switch and
			' ConcatenateTextValueToPrevText, the same pair of settings VendorName uses below.
			.Item(1).Switch = "user="
			.Item(1).InputControlType = 1
			.Item(1).ConcatenateTextValueToPrevText = True
			.Item(1).QuoteIfSpace = True
			.Item(1).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
			.Item(1).SyntaxID = 9
		End With
		With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems
			'Start VendorName
			.Item(2).Index = 2
			.Item(2).NameText = "VendorName"
			.Item(2).Switch = "vendor="
			.Item(2).InputControlType = 1
			.Item(2).QuoteIfSpace = True
			' VendorName takes the group 2 background colour while each other input item here uses
			' group 1, which sets it apart from UserName in the list.
			.Item(2).PermanentBgColor = globalItemGroup_2_BackgroundColoR_
			.Item(2).ConcatenateTextValueToPrevText = True
			.Item(2).SyntaxID = 10
		End With
		With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems
			'Start Help Menu Item
			.Item(3).Index = 3
			.Item(3).NameText = "Help"
			.Item(3).Switch = "/?"
			.Item(3).ExecuteOnDBLClick = True
			.Item(3).IsHelpItem = True
			.Item(3).PermanentBgColor = globalHelpItemBackgroundColor_
			.Item(3).SyntaxID = 11
		End With
		'End of Netsh DHCP Server Scope Delete OptionValue Data
	End Function
End Module
