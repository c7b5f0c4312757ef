''' <summary>
''' Returns the end-of-branch list for netsh bridge show adapter: an id= text entry that joins to
''' the previous text, and a help entry that sends /?.
''' </summary>
Module NetworkBridge_Show_Adapter
	Public Function InitializeNetshNetworkBridgeShowAdapterData() As Form1.MyListviewItemsStruct
		Dim netShellShowBridgeAdapterData_ As Form1.MyListviewItemsStruct
		With netShellShowBridgeAdapterData_
			.Count = 2
			.Item = New Form1.MyListviewItemStruct(1) {}
			.ExtractDataOfSelectedItemOnly = False
			.IsEndOfBranch = True
			.CurrentlySelectedItem = -1
			.ParentName = "Netsh Bridge Show Adapter"

			.Item(0).Index = 0
			.Item(0).NameText = "AdapterID"
			' Unlike the same entry in the set adapter list, IsRequired is not set here.
			.Item(0).Switch = "id="
			.Item(0).InputControlType = 1
			.Item(0).QuoteIfSpace = True
			.Item(0).ConcatenateTextValueToPrevText = True
			.Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
			.Item(0).SyntaxID = 5

			.Item(1).Index = 1
			.Item(1).NameText = "Help"
			.Item(1).Switch = "/?"
			.Item(1).ExecuteOnDBLClick = True
			.Item(1).PermanentBgColor = globalHelpItemBackgroundColor_
			.Item(1).IsHelpItem = True
			.Item(1).SyntaxID = 6
		End With
		Return netShellShowBridgeAdapterData_
	End Function
End Module
