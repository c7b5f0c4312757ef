Option Compare Text
Option Strict Off
Option Explicit On
''' <summary>
''' Builds the option list for the IPv6 "show address" node in the shared
''' NetCommandsVirtualListviewTree_, reached through the index path 7, 3, 4, 9, 0. The function
''' first sizes that node's item array and sets its header fields, then fills four records one after
''' another in locals and stores each in its slot. The slots hold a free interface field, two fixed
''' two-choice pickers and a trailing Help entry. The array must be allocated before any slot is
''' written, so the header steps have to come first.
''' </summary>
Module IPv6_IPv6_Show_Address
	''' <summary>
	''' Fills "netsh interface ipv6 show address", entry 0 of the list at index 9, beside the Set
	''' list at 8. That list's Item array must already exist when this runs.
	''' </summary>
	Function InitializeNetshInterfaceIPv6IPv6ShowAddressData() As Form1.MyListviewItemsStruct

		' Count 4 with bound 3: three options plus Help.
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(0).SubListviewItems.Count = 4

		' Assigning a new array discards any items left from an earlier run, and every Item(n)
		' write below needs this array, since writing into a Nothing array throws.
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(0).SubListviewItems.Item = New Form1.MyListviewItemStruct(3) {}

		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(0).SubListviewItems.ExtractDataOfSelectedItemOnly = False
		' The branch ends here, so the four items below are the last level on this path.
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(0).SubListviewItems.IsEndOfBranch = True
		' With -1 no item is selected, because the valid slots run from 0 to 3.
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = - 1
		' The label has to be written exactly as shown, since it is stored text rather than being
		' built from the node path.
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(0).SubListviewItems.ParentName = "Netsh Interface IPv6 Show Address"


		Dim MyListviewItemStruct_24_0_ As Form1.MyListviewItemStruct
		MyListviewItemStruct_24_0_ = New Form1.MyListviewItemStruct()
		MyListviewItemStruct_24_0_.Index = 0
		' Interface is not marked required here, unlike Set Route.
		MyListviewItemStruct_24_0_.NameText = "Interface"
		' The switch ends in "=", so the entered value completes a name=value pair, for example
		' interface="Local Area Connection" once quoted.
		MyListviewItemStruct_24_0_.Switch = "interface="
		' Unlike Level and Store, this item gets no ComboBoxItems list, so its value is not picked
		' from fixed choices.
		MyListviewItemStruct_24_0_.InputControlType = 1
		' Quoting keeps interface names with spaces in one argument, as netsh requires.
		MyListviewItemStruct_24_0_.QuoteIfSpace = True
		MyListviewItemStruct_24_0_.ConcatenateTextValueToPrevText = True
		' The first three items share one group colour, and Help takes a separate one.
		MyListviewItemStruct_24_0_.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
		MyListviewItemStruct_24_0_.SyntaxID = 7
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(0).SubListviewItems.Item(0) = MyListviewItemStruct_24_0_


		Dim MyListviewItemStruct_25_1_ As Form1.MyListviewItemStruct
		MyListviewItemStruct_25_1_ = New Form1.MyListviewItemStruct()
		MyListviewItemStruct_25_1_.Index = 1
		MyListviewItemStruct_25_1_.NameText = "Level"
		MyListviewItemStruct_25_1_.Switch = "level="
		' Type 4 is the one paired with a ComboBoxItems list in this file, because Level and Store
		' both set it and both fill two choices.
		MyListviewItemStruct_25_1_.InputControlType = 4
		MyListviewItemStruct_25_1_.QuoteIfSpace = True
		MyListviewItemStruct_25_1_.ConcatenateTextValueToPrevText = True
		MyListviewItemStruct_25_1_.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
		' Bound 1 gives the two levels, matching Count = 2.
		MyListviewItemStruct_25_1_.ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
		MyListviewItemStruct_25_1_.ComboBoxItems.Count = 2
		' NameText is what the list shows, and Switch, here "normal", is the word that follows
		' level= in the command.
		MyListviewItemStruct_25_1_.ComboBoxItems.Item(0).NameText = "Normal"
		MyListviewItemStruct_25_1_.ComboBoxItems.Item(0).Switch = "normal"
		MyListviewItemStruct_25_1_.ComboBoxItems.Item(1).NameText = "Verbose"
		MyListviewItemStruct_25_1_.ComboBoxItems.Item(1).Switch = "verbose"
		MyListviewItemStruct_25_1_.SyntaxID = 8
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(0).SubListviewItems.Item(1) = MyListviewItemStruct_25_1_


		Dim MyListviewItemStruct_26_2_ As Form1.MyListviewItemStruct
		MyListviewItemStruct_26_2_ = New Form1.MyListviewItemStruct()
		MyListviewItemStruct_26_2_.Index = 2
		MyListviewItemStruct_26_2_.NameText = "Store"
		' A picked entry yields store=active or store=persistent.
		MyListviewItemStruct_26_2_.Switch = "store="
		MyListviewItemStruct_26_2_.InputControlType = 4
		MyListviewItemStruct_26_2_.QuoteIfSpace = True
		MyListviewItemStruct_26_2_.ConcatenateTextValueToPrevText = True
		MyListviewItemStruct_26_2_.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
		' This uses the same two-slot pattern as Level, with bound 1 and Count 2, so the count and
		' the array length stay equal.
		MyListviewItemStruct_26_2_.ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
		MyListviewItemStruct_26_2_.ComboBoxItems.Count = 2
		MyListviewItemStruct_26_2_.ComboBoxItems.Item(0).NameText = "Show information in Stack (Default)"
		' "active" reads the running stack and "persistent" reads what is stored for the next
		' boot. Only the switch value enters the command; the "(Default)" text is just the label.
		MyListviewItemStruct_26_2_.ComboBoxItems.Item(0).Switch = "active"
		MyListviewItemStruct_26_2_.ComboBoxItems.Item(1).NameText = "Show Persistent Information"
		MyListviewItemStruct_26_2_.ComboBoxItems.Item(1).Switch = "persistent"
		MyListviewItemStruct_26_2_.SyntaxID = 9
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(0).SubListviewItems.Item(2) = MyListviewItemStruct_26_2_


		Dim MyListviewItemStruct_27_3_ As Form1.MyListviewItemStruct
		MyListviewItemStruct_27_3_ = New Form1.MyListviewItemStruct()
		MyListviewItemStruct_27_3_.Index = 3
		MyListviewItemStruct_27_3_.NameText = "Help"
		' Help stays last and ends the SyntaxID run from 7 to 10.
		MyListviewItemStruct_27_3_.Switch = "/?"
		' Help is the only item here set to run on double-click, and it carries no value to enter.
		MyListviewItemStruct_27_3_.ExecuteOnDBLClick = True
		MyListviewItemStruct_27_3_.PermanentBgColor = globalHelpItemBackgroundColor_
		' The help flag and help colour set this item apart from the three options, which have
		' neither.
		MyListviewItemStruct_27_3_.IsHelpItem = True
		MyListviewItemStruct_27_3_.SyntaxID = 10
		' The last slot fills the fourth array entry, so all four counted items are set when the
		' function ends.
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(9).SubListviewItems.Item(0).SubListviewItems.Item(3) = MyListviewItemStruct_27_3_
	End Function
End Module
