''' <summary>
''' Returns the end-of-branch list used under the bridge Dump command: an output-file entry picked
''' with a save dialog, and a help entry that sends /?.
''' </summary>
Module NetworkBridge_Dump
	Public Function InitializeNetshNetworkBridgeDumpData() As Form1.MyListviewItemsStruct
		Dim netShellBridgeDumpData_ As Form1.MyListviewItemsStruct
		With netShellBridgeDumpData_
			.Item = New Form1.MyListviewItemStruct(1) {}
			.Count = 2
			.ExtractDataOfSelectedItemOnly = False
			.IsEndOfBranch = True
			.CurrentlySelectedItem = -1

			.Item(0).Index = 0
			.Item(0).NameText = "OutputToFile"
			' The switch is > with a trailing space, and the entry concatenates its text to the
			' previous text, as in the IP security static dump list.
			.Item(0).Switch = "> "
			.Item(0).InputControlType = 1
			.Item(0).BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
			.Item(0).QuoteIfSpace = True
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
		Return netShellBridgeDumpData_
	End Function
End Module
