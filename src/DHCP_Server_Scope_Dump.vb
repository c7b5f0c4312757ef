''' <summary>
''' Fills the leaf list labelled Netsh DHCP Server Scope Dump, at slot 2 of the list that holds the
''' scope delete list at slot 1. It allocates three items and fills them in slot order: a server
''' name or address, an output file and a Help entry. Unlike the delete lists, neither input here
''' sets IsRequired.
''' </summary>
Module DHCP_Server_Scope_Dump
	'Start of Netsh DHCP Server Scope Dump Data
	Public Function InitializeNetshDHCPServerScopeDumpData() As Form1.MyListviewItemsStruct

		With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(2).SubListviewItems
			' 3 entries for ReDim .Item(2): server, output file, Help.
			.COunt = 3
			' ReDim without Preserve makes a new item array, so it must come before the item
			' blocks below. Its upper bound 2 matches Count 3.
			ReDim .Item(2)
			.ExtractDataOfSelectedItemOnly = False
			.IsEndOfBranch = True
			.CurrentlySelectedItem = -1
			.ParentName = "Netsh DHCP Server Scope Dump"
		End With

		With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(2).SubListviewItems

			'Start ServerName/IPAddr
			.Item(0).Index = 0
			.Item(0).NameText = "ServerName/IPAddr"
			.Item(0).InputControlType = 1
			.Item(0).QuoteIfSpace = True
			.Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
			' This item sets no Switch, so Help and OutputToFile are the only items here with one.
			.Item(0).SyntaxID = 4

		End With
		With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(2).SubListviewItems
			'Start OutputToFile
			.Item(1).Index = 1
			.Item(1).NameText = "OutputToFile"
			' "> " is the command shell's output redirection symbol with a trailing space. The
			' browse type offers a save-file dialog for picking the path.
			.Item(1).Switch = "> "
			.Item(1).InputControlType = 1
			.Item(1).BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
			.Item(1).QuoteIfSpace = True
			.Item(1).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
			.Item(1).SyntaxID = 8
		End With
		With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(2).SubListviewItems
			'Start Help Menu Item
			.Item(2).Index = 2
			.Item(2).NameText = "Help"
			.Item(2).Switch = "/?"
			.Item(2).ExecuteOnDBLClick = True
			.Item(2).PermanentBgColor = globalHelpItemBackgroundColor_
			.Item(2).IsHelpItem = True
			.Item(2).SyntaxID = 10
		End With
		'End of Netsh DHCP Server Scope Dump Data
	End Function
End Module
