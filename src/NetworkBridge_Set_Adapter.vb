''' <summary>
''' Returns the end-of-branch list for netsh bridge set adapter. It holds a required id= entry typed
''' as text, a required forcecompatmode= entry chosen from a combo list, and a help entry that sends
''' /?.
''' </summary>
Module NetworkBridge_Set_Adapter
	Public Function InitializeNetshNetworkBridgeSetAdapterData() As Form1.MyListviewItemsStruct
		Dim netShellSetBridgeAdapterData_ As Form1.MyListviewItemsStruct
		With netShellSetBridgeAdapterData_
			.Item = New Form1.MyListviewItemStruct(2) {}
			.Count = 3
			.ExtractDataOfSelectedItemOnly = False
			.IsEndOfBranch = True
			.CurrentlySelectedItem = -1
			.ParentName = "Netsh Bridge Set Adapter"

			.Item(0).Index = 0
			.Item(0).NameText = "AdapterID"
			.Item(0).Switch = "id="
			.Item(0).InputControlType = 1
			.Item(0).QuoteIfSpace = True
			.Item(0).IsRequired = True
			.Item(0).ConcatenateTextValueToPrevText = True
			.Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
			.Item(0).SyntaxID = 5
			.Item(1).Index = 1
			.Item(1).NameText = "ForceCompatMode"
			.Item(1).Switch = "forcecompatmode="

			.Item(1).InputControlType = 4
			' The choices come from the shared enableDisableCombo_ value rather than a list built
			' here. Input type 4 is paired with a filled combo list on every entry in these files
			' that uses it.
			.Item(1).ComboBoxItems = enableDisableCombo_
			.Item(1).QuoteIfSpace = True
			.Item(1).IsRequired = True
			.Item(1).ConcatenateTextValueToPrevText = True
			.Item(1).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
			.Item(1).SyntaxID = 6

			.Item(2).Index = 2
			.Item(2).NameText = "Help"
			.Item(2).Switch = "/?"
			.Item(2).ExecuteOnDBLClick = True
			.Item(2).PermanentBgColor = globalHelpItemBackgroundColor_
			.Item(2).IsHelpItem = True
			.Item(2).SyntaxID = 7
		End With
		Return netShellSetBridgeAdapterData_
	End Function
End Module
