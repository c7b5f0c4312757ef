''' <summary>
''' Builds a two-entry end-of-branch list for the netsh dump command and returns it by value: an
''' output-file entry that uses a save dialog, and a help entry that sends /?.
''' </summary>
Module NetshDump
	Public Function InitializeNetshDumpData() As Form1.MyListviewItemsStruct
		Dim netSHdumpAliasData_ As Form1.MyListviewItemsStruct
		With netSHdumpAliasData_
			.Item = New Form1.MyListviewItemStruct(1) {}
			.Count = 2
			.ExtractDataOfSelectedItemOnly = False
			.IsEndOfBranch = True
			.CurrentlySelectedItem = -1
			.ParentName = "Netsh Dump"

			.Item(0).Index = 0
			.Item(0).NameText = "OutputToFile"
			' Unlike the bridge and static dump lists, this switch has no trailing space and the
			' entry does not set ConcatenateTextValueToPrevText.
			.Item(0).Switch = ">"
			.Item(0).InputControlType = 1
			.Item(0).BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
			.Item(0).QuoteIfSpace = True
			.Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_

			.Item(0).SyntaxID = 7
			.Item(1).Index = 1
			.Item(1).NameText = "Help"
			.Item(1).Switch = "/?"
			.Item(1).ExecuteOnDBLClick = True
			.Item(1).PermanentBgColor = globalHelpItemBackgroundColor_
			.Item(1).IsHelpItem = True
			.Item(1).SyntaxID = 8
		End With
		Return netSHdumpAliasData_
	End Function
End Module
