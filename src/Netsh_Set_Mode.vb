''' <summary>
''' Builds the end-of-branch list for netsh set mode locally and returns it by value: a required
''' mode= entry chosen from a two-item combo list, and a help entry.
''' </summary>
Module Netsh_Set_Mode

	Public Function InitializeNetshSetModeData() As Form1.MyListviewItemsStruct
		Dim modeData_ As Form1.MyListviewItemsStruct
		With modeData_
			.Item = New Form1.MyListviewItemStruct(1) {}
			.Count = 2
			.ExtractDataOfSelectedItemOnly = False
			.IsEndOfBranch = True
			.CurrentlySelectedItem = -1
			.ParentName = "Netsh Set Mode"

			.Item(0).Index = 0
			.Item(0).NameText = "Mode"
			.Item(0).Switch = "mode="

			.Item(0).InputControlType = 4
			.Item(0).QuoteIfSpace = True
			.Item(0).IsRequired = True
			' Count 2 matches the array on the next line, whose upper bound 1 gives slots 0 and 1.
			' Count is assigned first, but nothing reads it between the two lines.
			.Item(0).ComboBoxItems.Count = 2
			.Item(0).ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}

			.Item(0).ComboBoxItems.Item(0).NameText = "Online"
			.Item(0).ComboBoxItems.Item(0).Switch = "online"
			.Item(0).ComboBoxItems.Item(1).NameText = "Offline"
			.Item(0).ComboBoxItems.Item(1).Switch = "offline"

			.Item(0).ConcatenateTextValueToPrevText = True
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
		Return modeData_
	End Function
End Module
