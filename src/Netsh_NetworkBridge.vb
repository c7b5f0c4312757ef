''' <summary>
''' Fills the network bridge branch of the shared command tree in place with five commands: Dump,
''' Install, Set, Show and Uninstall. Dump, Set and Show get child lists from their own builder
''' functions, which are called here in slot order. Install and Uninstall are marked as leaves with
''' ExecuteOnDBLClick and get no children. The whole list is written through
''' NetCommandsVirtualListviewTree_, so it lands in the tree as a side effect of the call.
''' </summary>
Module Netsh_NetworkBridge
	''' <summary>
	''' Fills the bridge submenu in place at
	''' NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5). The tree must already hold
	''' at least eight top entries, with six under Item(7), before this runs.
	''' </summary>
	Public Function InitializeNetshNetworkBridgeData() As Form1.MyListviewItemsStruct
		' Upper bound 4 yields slots 0 to 4, five in all, which matches Count = 5. Keep both in
		' step when adding or removing a command. Reassigning the array drops whatever entries
		' were there before.
		NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).SubListviewItems.Item = New Form1.MyListviewItemStruct(4) {}
		NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).SubListviewItems.Count = 5
		' This is True here, as on the other branching menus in these files, while every
		' end-of-branch list in them sets it False.
		NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).SubListviewItems.ExtractDataOfSelectedItemOnly = True
		' -1 is not a valid slot in 0 to 4, so the list starts with nothing selected.
		NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).SubListviewItems.CurrentlySelectedItem = -1

		NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).SubListviewItems.ParentName = "Netsh Bridge"
		NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(0).NameText = "Dump"
		NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(0).Switch = "dump"
		NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(0).SyntaxID = 3

		NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(0).Index = 0
		NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(0).ExecuteOnDBLClick = True
		' The dump child list comes from InitializeNetshNetworkBridgeDumpData, which returns a
		' two-entry list holding an output-file entry and a help entry.
		NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(0).SubListviewItems = InitializeNetshNetworkBridgeDumpData()

		NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(1).NameText = "Install"
		NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(1).Switch = "install"
		NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(1).SyntaxID = 3
		NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(1).Index = 1
		' Install carries no SubListviewItems; IsLeaf together with ExecuteOnDBLClick marks it as
		' a command with no child list, and Uninstall below is set up the same way.
		NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(1).IsLeaf = True
		NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(1).ExecuteOnDBLClick = True

		NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(2).NameText = "Set"
		NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(2).Switch = "set"
		NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(2).SyntaxID = 3
		NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(2).Index = 2
		NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(2).SubListviewItems = InitializeNetshNetworkBridgeSetData()

		NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(3).NameText = "Show"
		NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(3).Switch = "show"
		NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(3).SyntaxID = 3
		NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(3).Index = 3

		NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(3).SubListviewItems = InitializeNetshNetworkBridgeShowData()

		NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(4).NameText = "Uninstall"
		NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(4).Switch = "uninstall"
		NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(4).SyntaxID = 3
		NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(4).Index = 4
		NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(4).IsLeaf = True
		NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).SubListviewItems.Item(4).ExecuteOnDBLClick = True

	End Function
End Module
