''' <summary>
''' Builds the end-of-branch parameter list for netsh set file and returns it by value: three file
''' actions, Open, Append and Close, plus a help entry.
''' </summary>
Module Netsh_Set_File
	Public Function InitializeNetshSetFileData() As Form1.MyListviewItemsStruct
		Dim netShellSetFileData_ As Form1.MyListviewItemsStruct
		With netShellSetFileData_
			.Item = New Form1.MyListviewItemStruct(3) {}
			.Count = 4
			.ExtractDataOfSelectedItemOnly = False
			.IsEndOfBranch = True
			.CurrentlySelectedItem = -1
			.ParentName = "Netsh Set File"

			.Item(0).Index = 0
			.Item(0).NameText = "Open"
			.Item(0).Switch = "open"
			' ExclusiveList names the two other actions, each followed by a hyphen. So Open lists
			' append and close, Append lists open and close, and Close lists append and open. All
			' three actions are also marked required.
			.Item(0).ExclusiveList = "append-close-"
			.Item(0).InputControlType = 1
			.Item(0).BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
			.Item(0).QuoteIfSpace = True
			.Item(0).IsRequired = True
			.Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_

			.Item(0).SyntaxID = 4


			.Item(1).Index = 1
			.Item(1).NameText = "Append"
			.Item(1).Switch = "append"
			.Item(1).ExclusiveList = "open-close-"
			.Item(1).InputControlType = 1
			.Item(1).BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
			.Item(1).QuoteIfSpace = True
			.Item(1).IsRequired = True
			.Item(1).PermanentBgColor = globalItemGroup_1_BackgroundColoR_

			.Item(1).SyntaxID = 5

			.Item(2).Index = 2
			.Item(2).NameText = "Close"
			.Item(2).Switch = "close"
			.Item(2).ExclusiveList = "append-open-"
			' Close uses input type 2 and, unlike Open and Append, sets no browse dialog and no
			' quoting.
			.Item(2).InputControlType = 2
			.Item(2).IsRequired = True
			.Item(2).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
			.Item(2).SyntaxID = 6

			.Item(3).Index = 3
			.Item(3).NameText = "Help"
			.Item(3).Switch = "/?"
			.Item(3).ExecuteOnDBLClick = True
			.Item(3).PermanentBgColor = globalHelpItemBackgroundColor_
			.Item(3).IsHelpItem = True
			.Item(3).SyntaxID = 7


		End With
		Return netShellSetFileData_
	End Function
End Module
