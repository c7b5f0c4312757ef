' Builds the eight-entry list under the IPv6 Set node of the shared command tree, at path 7/3/4/8
' of NetCommandsVirtualListviewTree_. Each entry gets a display name, its subcommand word as
' Switch, SyntaxID 6 and its slot number. Right after each entry is written, the matching module's
' initializer is called to build that entry's own child list, so Address through State are filled
' in slot order 0 to 7. The array at this node must exist before any child initializer runs,
' because the Route and State initializers write directly into slots 6 and 7 of it.
Option Compare Text
Option Strict Off
Option Explicit On
Module IPv6_IPv6_Set
	''' <summary>
	''' Every line reaches the node through the full Item(7).SubListviewItems.Item(3)... chain.
	''' Moving this node in the tree means editing each path here and in the child modules that
	''' write below it.
	''' </summary>
	Function InitializeNetshInterfaceIPv6IPv6SetData() As Form1.MyListviewItemsStruct
		' TotalItemCount walks the slots 0 to 7, and a Short is ample for eight entries.
		Dim TotalItemCount As Short


		' Allocating a fresh 8-element array (upper bound 7) replaces whatever was stored at this
		' node, including child lists built by an earlier run. It must therefore come before the
		' child initializers below, not after them.
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item = New Form1.MyListviewItemStruct(7) {}

		' Count is set separately from the array and must stay equal to its length. Adding a ninth
		' entry means raising the bound on the line above to 8 and this value to 9.
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Count = 8

		' This parent list sets ExtractDataOfSelectedItemOnly True, whereas the Route and State
		' lists it builds set it False.
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.ExtractDataOfSelectedItemOnly = True
		' -1 lies outside the slot range 0 to 7, so no entry is marked as selected when the list
		' is built.
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.CurrentlySelectedItem = - 1
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.ParentName = "Netsh IPv6 Set"

		' Starts at slot 0. Each later block increments it before writing, so it always equals the
		' slot being filled.
		TotalItemCount = 0

		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(TotalItemCount).NameText = "Address"
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(TotalItemCount).Switch = "address"
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(TotalItemCount).SyntaxID = 6
		' Index is a hard-coded literal rather than TotalItemCount, so the two must be kept equal
		' by hand; here both are 0.
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(TotalItemCount).Index = 0
		' The Address child list is built as soon as its parent slot is filled. The call relies on
		' the node array allocated above already existing.
		IPv6_IPv6_Set_Address.InitializeNetshInterfaceIPv6IPv6SetAddressData()

		TotalItemCount = TotalItemCount + 1
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(TotalItemCount).NameText = "Global"
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(TotalItemCount).Switch = "global"
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(TotalItemCount).SyntaxID = 6
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(TotalItemCount).Index = 1
		IPv6_IPv6_Set_Global.InitializeNetshInterfaceIPv6IPv6SetGlobalData()

		TotalItemCount = TotalItemCount + 1
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(TotalItemCount).NameText = "Interface"
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(TotalItemCount).Switch = "interface"
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(TotalItemCount).SyntaxID = 6
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(TotalItemCount).Index = 2
		IPv6_IPv6_Set_Interface.InitializeNetshInterfaceIPv6IPv6SetInterfaceData()

		TotalItemCount = TotalItemCount + 1
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(TotalItemCount).NameText = "Mobility"
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(TotalItemCount).Switch = "mobility"
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(TotalItemCount).SyntaxID = 6
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(TotalItemCount).Index = 3
		' Mobility is the only entry in this list with ExecuteOnDBLClick set; the other seven
		' leave it unset.
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(TotalItemCount).ExecuteOnDBLClick = True
		IPv6_IPv6_Set_Mobility.InitializeNetshInterfaceIPv6IPv6SetMobilityData()

		TotalItemCount = TotalItemCount + 1
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(TotalItemCount).NameText = "PrefixPolicy"
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(TotalItemCount).Switch = "prefixpolicy"
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(TotalItemCount).SyntaxID = 6
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(TotalItemCount).Index = 4
		IPv6_IPv6_Set_PrefixPolicy.InitializeNetshInterfaceIPv6IPv6SetPrefixPolicyData()

		TotalItemCount = TotalItemCount + 1
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(TotalItemCount).NameText = "Privacy"
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(TotalItemCount).Switch = "privacy"
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(TotalItemCount).SyntaxID = 6
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(TotalItemCount).Index = 5
		IPv6_IPv6_Set_Privacy.InitializeNetshInterfaceIPv6IPv6SetPrivacyData()

		TotalItemCount = TotalItemCount + 1
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(TotalItemCount).NameText = "Route"
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(TotalItemCount).Switch = "route"
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(TotalItemCount).SyntaxID = 6
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(TotalItemCount).Index = 6
		' The Route initializer writes into slot 6 of this node, the slot just filled. Moving
		' Route to another slot means changing the index inside that module as well.
		IPv6_IPv6_Set_Route.InitializeNetshInterfaceIPv6IPv6SetRouteData()

		TotalItemCount = TotalItemCount + 1
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(TotalItemCount).NameText = "State"
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(TotalItemCount).Switch = "state"
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(TotalItemCount).SyntaxID = 6
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(TotalItemCount).Index = 7
		' Worked count: seven increments after the initial 0 leave TotalItemCount at 7, the last
		' valid slot. State's initializer then fills slot 7's own three-row list.
		IPv6_IPv6_Set_State.InitializeNetshInterfaceIPv6IPv6SetStateData()

	End Function
End Module
