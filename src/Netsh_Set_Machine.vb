''' <summary>
''' Returns the end-of-branch list for netsh set machine: a free-text computer name entry on switch
''' name=, and a help entry that sends /?.
''' </summary>
Module Netsh_Set_Machine
	Public Function InitializeNetshSetMachineData() As Form1.MyListviewItemsStruct
		' Initializes the menu items for the computer name menu
		Dim computerNameMenu As Form1.MyListviewItemsStruct
		With computerNameMenu
			.Item = New Form1.MyListviewItemStruct(1) {}
			.Count = 2
			.ExtractDataOfSelectedItemOnly = False
			.IsEndOfBranch = True
			.CurrentlySelectedItem = -1
			.ParentName = "Netsh Set Machine"

			.Item(0).Index = 0
			.Item(0).NameText = "ComputerName"
			.Item(0).Switch = "name="
			.Item(0).InputControlType = 1
			.Item(0).QuoteIfSpace = True
			' This flag is set here as it is on the other switches ending in =, such as id=, mode=
			' and forcecompatmode=.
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
		Return computerNameMenu
	End Function
End Module
