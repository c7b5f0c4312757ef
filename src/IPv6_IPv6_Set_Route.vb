' Fills the Route entry (slot 6) of the IPv6 Set list with ten rows: nine parameter inputs and a
' trailing help row. Each row is built in its own local and given its slot number, switch text,
' input style and SyntaxID. It is then stored into the node's array at that slot. This code writes
' into slot 6 of the parent's eight-slot array, so the parent initializer must allocate that array
' before calling it.
Option Compare Text
Option Strict Off
Option Explicit On
Module IPv6_IPv6_Set_Route
	Function InitializeNetshInterfaceIPv6IPv6SetRouteData() As Form1.MyListviewItemsStruct

		' Count is assigned before the array is created. The order of these two lines does not
		' matter, but Count must stay equal to the ten slots (upper bound 9) allocated next.
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(6).SubListviewItems.Count = 10

		' This replaces any earlier array at this node, so a second call rebuilds the list from
		' fresh rows.
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(6).SubListviewItems.Item = New Form1.MyListviewItemStruct(9) {}

		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(6).SubListviewItems.ExtractDataOfSelectedItemOnly = False
		' No child initializers are called from this list, and IsEndOfBranch is set True to match;
		' the parent IPv6 Set list does not set it.
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(6).SubListviewItems.IsEndOfBranch = True
		' -1 is outside the slot range 0 to 9, so no row starts selected.
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(6).SubListviewItems.CurrentlySelectedItem = - 1
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(6).SubListviewItems.ParentName = "Netsh Interface IPv6 Set Route"


		' Each row is built in a separate local and assigned into its slot at the end of its
		' block. Flags a block does not assign are left as New produced them.
		Dim MyListviewItemStruct_33_0_ As Form1.MyListviewItemStruct
		MyListviewItemStruct_33_0_ = New Form1.MyListviewItemStruct()
		MyListviewItemStruct_33_0_.Index = 0
		MyListviewItemStruct_33_0_.NameText = "Prefix"
		' The switch ends in '=' so that, with ConcatenateTextValueToPrevText set, the entered
		' value can sit directly after it, as in metric=5 for the Metric row.
		MyListviewItemStruct_33_0_.Switch = "prefix="
		MyListviewItemStruct_33_0_.InputControlType = 1
		MyListviewItemStruct_33_0_.QuoteIfSpace = True
		' Prefix and Interface (slot 1) are the only rows here marked IsRequired; every other row
		' leaves it unset.
		MyListviewItemStruct_33_0_.IsRequired = True
		MyListviewItemStruct_33_0_.ConcatenateTextValueToPrevText = True
		MyListviewItemStruct_33_0_.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
		MyListviewItemStruct_33_0_.SyntaxID = 7
		' The slot number in Item(0) must match the Index set at the top of the block; both are 0
		' here.
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(6).SubListviewItems.Item(0) = MyListviewItemStruct_33_0_


		Dim MyListviewItemStruct_34_1_ As Form1.MyListviewItemStruct
		MyListviewItemStruct_34_1_ = New Form1.MyListviewItemStruct()
		MyListviewItemStruct_34_1_.Index = 1
		MyListviewItemStruct_34_1_.NameText = "Interface"
		MyListviewItemStruct_34_1_.Switch = "interface="
		MyListviewItemStruct_34_1_.InputControlType = 1
		MyListviewItemStruct_34_1_.IsRequired = True
		MyListviewItemStruct_34_1_.QuoteIfSpace = True
		MyListviewItemStruct_34_1_.ConcatenateTextValueToPrevText = True
		MyListviewItemStruct_34_1_.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
		' SyntaxIDs in this list run 7 to 16 in slot order, continuing past the 6 shared by every
		' entry of the parent list.
		MyListviewItemStruct_34_1_.SyntaxID = 8
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(6).SubListviewItems.Item(1) = MyListviewItemStruct_34_1_


		Dim MyListviewItemStruct_35_2_ As Form1.MyListviewItemStruct
		MyListviewItemStruct_35_2_ = New Form1.MyListviewItemStruct()
		MyListviewItemStruct_35_2_.Index = 2
		MyListviewItemStruct_35_2_.NameText = "NextHop"
		MyListviewItemStruct_35_2_.Switch = "nexthop="
		MyListviewItemStruct_35_2_.InputControlType = 1
		MyListviewItemStruct_35_2_.QuoteIfSpace = True
		MyListviewItemStruct_35_2_.ConcatenateTextValueToPrevText = True
		MyListviewItemStruct_35_2_.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
		MyListviewItemStruct_35_2_.SyntaxID = 9
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(6).SubListviewItems.Item(2) = MyListviewItemStruct_35_2_


		Dim MyListviewItemStruct_36_3_ As Form1.MyListviewItemStruct
		MyListviewItemStruct_36_3_ = New Form1.MyListviewItemStruct()
		MyListviewItemStruct_36_3_.Index = 3
		MyListviewItemStruct_36_3_.NameText = "SitePrefixLength"
		MyListviewItemStruct_36_3_.Switch = "siteprefixlength="
		MyListviewItemStruct_36_3_.InputControlType = 1
		MyListviewItemStruct_36_3_.QuoteIfSpace = True
		MyListviewItemStruct_36_3_.ConcatenateTextValueToPrevText = True
		MyListviewItemStruct_36_3_.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
		MyListviewItemStruct_36_3_.SyntaxID = 10
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(6).SubListviewItems.Item(3) = MyListviewItemStruct_36_3_


		Dim MyListviewItemStruct_37_4_ As Form1.MyListviewItemStruct
		MyListviewItemStruct_37_4_ = New Form1.MyListviewItemStruct()
		MyListviewItemStruct_37_4_.Index = 4
		MyListviewItemStruct_37_4_.NameText = "Metric"
		MyListviewItemStruct_37_4_.Switch = "metric="
		MyListviewItemStruct_37_4_.InputControlType = 1
		MyListviewItemStruct_37_4_.QuoteIfSpace = True
		MyListviewItemStruct_37_4_.ConcatenateTextValueToPrevText = True
		MyListviewItemStruct_37_4_.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
		MyListviewItemStruct_37_4_.SyntaxID = 11
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(6).SubListviewItems.Item(4) = MyListviewItemStruct_37_4_


		Dim MyListviewItemStruct_38_5_ As Form1.MyListviewItemStruct
		MyListviewItemStruct_38_5_ = New Form1.MyListviewItemStruct()
		MyListviewItemStruct_38_5_.Index = 5
		MyListviewItemStruct_38_5_.NameText = "Publish"
		MyListviewItemStruct_38_5_.Switch = "publish="
		' InputControlType 4 is used only by the two rows that carry ComboBoxItems, Publish and
		' Store. Every other input row uses 1.
		MyListviewItemStruct_38_5_.InputControlType = 4
		MyListviewItemStruct_38_5_.QuoteIfSpace = True
		MyListviewItemStruct_38_5_.ConcatenateTextValueToPrevText = True
		MyListviewItemStruct_38_5_.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
		' Upper bound 2 gives three elements, and the Count on the next line must match that
		' number.
		MyListviewItemStruct_38_5_.ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(2) {}
		MyListviewItemStruct_38_5_.ComboBoxItems.Count = 3
		MyListviewItemStruct_38_5_.ComboBoxItems.Item(0).NameText = "Publish"
		' NameText is the label and Switch the value word. For example, picking "Publish with
		' decreasing lifetimes" selects the Switch age.
		MyListviewItemStruct_38_5_.ComboBoxItems.Item(0).Switch = "yes"
		MyListviewItemStruct_38_5_.ComboBoxItems.Item(1).NameText = "Publish with decreasing lifetimes"
		MyListviewItemStruct_38_5_.ComboBoxItems.Item(1).Switch = "age"
		MyListviewItemStruct_38_5_.ComboBoxItems.Item(2).NameText = "Dont Publish"
		MyListviewItemStruct_38_5_.ComboBoxItems.Item(2).Switch = "no"
		MyListviewItemStruct_38_5_.SyntaxID = 12
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(6).SubListviewItems.Item(5) = MyListviewItemStruct_38_5_


		Dim MyListviewItemStruct_39_6_ As Form1.MyListviewItemStruct
		MyListviewItemStruct_39_6_ = New Form1.MyListviewItemStruct()
		MyListviewItemStruct_39_6_.Index = 6
		MyListviewItemStruct_39_6_.NameText = "ValidLifeTime"
		MyListviewItemStruct_39_6_.Switch = "validlifetime="
		MyListviewItemStruct_39_6_.InputControlType = 1
		MyListviewItemStruct_39_6_.QuoteIfSpace = True
		MyListviewItemStruct_39_6_.ConcatenateTextValueToPrevText = True
		MyListviewItemStruct_39_6_.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
		MyListviewItemStruct_39_6_.SyntaxID = 13
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(6).SubListviewItems.Item(6) = MyListviewItemStruct_39_6_


		Dim MyListviewItemStruct_40_7_ As Form1.MyListviewItemStruct
		MyListviewItemStruct_40_7_ = New Form1.MyListviewItemStruct()
		MyListviewItemStruct_40_7_.Index = 7
		MyListviewItemStruct_40_7_.NameText = "PreferredLifeTime"
		MyListviewItemStruct_40_7_.Switch = "preferredlifetime="
		MyListviewItemStruct_40_7_.InputControlType = 1
		MyListviewItemStruct_40_7_.QuoteIfSpace = True
		MyListviewItemStruct_40_7_.ConcatenateTextValueToPrevText = True
		MyListviewItemStruct_40_7_.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
		MyListviewItemStruct_40_7_.SyntaxID = 14
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(6).SubListviewItems.Item(7) = MyListviewItemStruct_40_7_


		Dim MyListviewItemStruct_41_8_ As Form1.MyListviewItemStruct
		MyListviewItemStruct_41_8_ = New Form1.MyListviewItemStruct()
		MyListviewItemStruct_41_8_.Index = 8
		MyListviewItemStruct_41_8_.NameText = "Store"
		MyListviewItemStruct_41_8_.Switch = "store="
		MyListviewItemStruct_41_8_.InputControlType = 4
		MyListviewItemStruct_41_8_.QuoteIfSpace = True
		MyListviewItemStruct_41_8_.ConcatenateTextValueToPrevText = True
		MyListviewItemStruct_41_8_.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
		' Two choices, so the array bound is 1 and Count is 2.
		MyListviewItemStruct_41_8_.ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
		MyListviewItemStruct_41_8_.ComboBoxItems.Count = 2
		MyListviewItemStruct_41_8_.ComboBoxItems.Item(0).NameText = "Until Next Boot (Active)"
		MyListviewItemStruct_41_8_.ComboBoxItems.Item(0).Switch = "active"
		MyListviewItemStruct_41_8_.ComboBoxItems.Item(1).NameText = "Persistent"
		MyListviewItemStruct_41_8_.ComboBoxItems.Item(1).Switch = "persistent"
		MyListviewItemStruct_41_8_.SyntaxID = 15
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(6).SubListviewItems.Item(8) = MyListviewItemStruct_41_8_


		Dim MyListviewItemStruct_42_9_ As Form1.MyListviewItemStruct
		MyListviewItemStruct_42_9_ = New Form1.MyListviewItemStruct()
		MyListviewItemStruct_42_9_.Index = 9
		MyListviewItemStruct_42_9_.NameText = "Help"
		' /? is the netsh help switch. Unlike the input rows, this one sets no InputControlType,
		' QuoteIfSpace or ConcatenateTextValueToPrevText.
		MyListviewItemStruct_42_9_.Switch = "/?"
		' ExecuteOnDBLClick is set only on this help row within this list.
		MyListviewItemStruct_42_9_.ExecuteOnDBLClick = True
		MyListviewItemStruct_42_9_.PermanentBgColor = globalHelpItemBackgroundColor_
		MyListviewItemStruct_42_9_.IsHelpItem = True
		MyListviewItemStruct_42_9_.SyntaxID = 16
		' Slot 9 is the last of the ten. Adding a parameter means raising both the array bound and
		' Count, and either moving Help or giving the new row slot 10.
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(6).SubListviewItems.Item(9) = MyListviewItemStruct_42_9_
	End Function
End Module
