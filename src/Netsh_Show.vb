''' <summary>
''' Returns the end-of-branch list for netsh show: one required entry whose value is picked from a
''' combo list of Alias or Helper, and a help entry that sends /?.
''' </summary>
Module Netsh_Show
	Public Function InitializeNetshShowData() As Form1.MyListviewItemsStruct
		Dim displayAliasSubMenu As Form1.MyListviewItemsStruct
		With displayAliasSubMenu
			.Count = 2
			.Item = New Form1.MyListviewItemStruct(1) {}
			.ExtractDataOfSelectedItemOnly = False
			.IsEndOfBranch = True
			.CurrentlySelectedItem = -1
			.ParentName = "Netsh show"

			.Item(0).Index = 0
			' This entry sets no Switch of its own; the words alias and helper are held as the
			' Switch of its two combo items, which fill slots 0 and 1 to match Count = 2.
			.Item(0).NameText = "Show"
			.Item(0).InputControlType = 4
			.Item(0).QuoteIfSpace = True
			.Item(0).IsRequired = True

			.Item(0).ComboBoxItems.Count = 2
			.Item(0).ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
			.Item(0).ComboBoxItems.Item(0).NameText = "Alias"
			.Item(0).ComboBoxItems.Item(0).Switch = "alias"
			.Item(0).ComboBoxItems.Item(1).NameText = "Helper"
			.Item(0).ComboBoxItems.Item(1).Switch = "helper"

			.Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_

			.Item(0).SyntaxID = 4

			.Item(1).Index = 1
			.Item(1).NameText = "Help"
			.Item(1).Switch = "/?"
			.Item(1).ExecuteOnDBLClick = True
			.Item(1).PermanentBgColor = globalHelpItemBackgroundColor_
			.Item(1).IsHelpItem = True
			.Item(1).SyntaxID = 5
		End With
		Return displayAliasSubMenu
	End Function


End Module
