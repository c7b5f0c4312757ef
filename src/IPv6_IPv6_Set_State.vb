' Fills the State entry (slot 7) of the IPv6 Set list with three rows: two drop-down choices and a
' help row, each built in a local and stored by slot number. Both choice rows offer the same three
' options, default, enabled and disabled, and neither is marked required. This code writes into
' slot 7 of the parent's array, so the parent initializer must allocate that array before calling
' it.
Option Compare Text
Option Strict Off
Option Explicit On
Module IPv6_IPv6_Set_State
	Function InitializeNetshInterfaceIPv6IPv6SetStateData() As Form1.MyListviewItemsStruct

		' Count 3 must match the three slots (upper bound 2) allocated next.
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(7).SubListviewItems.Count = 3

		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(7).SubListviewItems.Item = New Form1.MyListviewItemStruct(2) {}

		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(7).SubListviewItems.ExtractDataOfSelectedItemOnly = False
		' No child initializers are called from here, and IsEndOfBranch is set True.
		' ExtractDataOfSelectedItemOnly is False, the reverse of the parent list's setting.
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(7).SubListviewItems.IsEndOfBranch = True
		' -1 is outside slots 0 to 2, so no row starts selected.
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(7).SubListviewItems.CurrentlySelectedItem = - 1
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(7).SubListviewItems.ParentName = "Netsh Interface IPv6 Set State"


		Dim MyListviewItemStruct_43_0_ As Form1.MyListviewItemStruct
		MyListviewItemStruct_43_0_ = New Form1.MyListviewItemStruct()
		MyListviewItemStruct_43_0_.Index = 0
		MyListviewItemStruct_43_0_.NameText = "Create6Over4Interfaces"
		' The label reads Create6Over4Interfaces but the switch is 6over4=. Renaming the label
		' leaves the switch text unchanged.
		MyListviewItemStruct_43_0_.Switch = "6over4="
		MyListviewItemStruct_43_0_.InputControlType = 4
		MyListviewItemStruct_43_0_.QuoteIfSpace = True
		MyListviewItemStruct_43_0_.ConcatenateTextValueToPrevText = True
		MyListviewItemStruct_43_0_.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
		' Bound 2 gives the three choices whose count is set on the next line.
		MyListviewItemStruct_43_0_.ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(2) {}
		MyListviewItemStruct_43_0_.ComboBoxItems.Count = 3
		MyListviewItemStruct_43_0_.ComboBoxItems.Item(0).NameText = "Default"
		MyListviewItemStruct_43_0_.ComboBoxItems.Item(0).Switch = "default"
		MyListviewItemStruct_43_0_.ComboBoxItems.Item(1).NameText = "Enable"
		' The label Enable maps to the switch word enabled, and Disable maps to disabled, so
		' labels and switch words are kept separately.
		MyListviewItemStruct_43_0_.ComboBoxItems.Item(1).Switch = "enabled"
		MyListviewItemStruct_43_0_.ComboBoxItems.Item(2).NameText = "Disable"
		MyListviewItemStruct_43_0_.ComboBoxItems.Item(2).Switch = "disabled"
		' SyntaxIDs here run 7 to 9 in slot order. Route's list also starts its rows at 7.
		MyListviewItemStruct_43_0_.SyntaxID = 7
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(7).SubListviewItems.Item(0) = MyListviewItemStruct_43_0_


		Dim MyListviewItemStruct_44_1_ As Form1.MyListviewItemStruct
		MyListviewItemStruct_44_1_ = New Form1.MyListviewItemStruct()
		MyListviewItemStruct_44_1_.Index = 1
		MyListviewItemStruct_44_1_.NameText = "v4Compatibility"
		MyListviewItemStruct_44_1_.Switch = "v4compat="
		MyListviewItemStruct_44_1_.InputControlType = 4
		MyListviewItemStruct_44_1_.QuoteIfSpace = True
		MyListviewItemStruct_44_1_.ConcatenateTextValueToPrevText = True
		MyListviewItemStruct_44_1_.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
		MyListviewItemStruct_44_1_.ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(2) {}
		MyListviewItemStruct_44_1_.ComboBoxItems.Count = 3
		MyListviewItemStruct_44_1_.ComboBoxItems.Item(0).NameText = "Default"
		MyListviewItemStruct_44_1_.ComboBoxItems.Item(0).Switch = "default"
		MyListviewItemStruct_44_1_.ComboBoxItems.Item(1).NameText = "Enable"
		MyListviewItemStruct_44_1_.ComboBoxItems.Item(1).Switch = "enabled"
		MyListviewItemStruct_44_1_.ComboBoxItems.Item(2).NameText = "Disable"
		MyListviewItemStruct_44_1_.ComboBoxItems.Item(2).Switch = "disabled"
		MyListviewItemStruct_44_1_.SyntaxID = 8
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(7).SubListviewItems.Item(1) = MyListviewItemStruct_44_1_


		Dim MyListviewItemStruct_45_2_ As Form1.MyListviewItemStruct
		MyListviewItemStruct_45_2_ = New Form1.MyListviewItemStruct()
		MyListviewItemStruct_45_2_.Index = 2
		MyListviewItemStruct_45_2_.NameText = "Help"
		' /? is the netsh help switch. ExecuteOnDBLClick and IsHelpItem are set only on this row
		' in this list.
		MyListviewItemStruct_45_2_.Switch = "/?"
		MyListviewItemStruct_45_2_.ExecuteOnDBLClick = True
		MyListviewItemStruct_45_2_.PermanentBgColor = globalHelpItemBackgroundColor_
		MyListviewItemStruct_45_2_.IsHelpItem = True
		MyListviewItemStruct_45_2_.SyntaxID = 9
		' Slot 2 is the last of three. A new parameter needs a larger array bound and Count.
		Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SubListviewItems.Item(4).SubListviewItems.Item(8).SubListviewItems.Item(7).SubListviewItems.Item(2) = MyListviewItemStruct_45_2_
	End Function
End Module
