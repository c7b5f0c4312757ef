''' <summary>
''' Builds the Set menu with selection starting at -1 and extraction limited to the selected item;
''' its sole Adapter item nests the adapter parameter list.
''' </summary>
Module NetworkBridge_Set
	''' <summary>
	''' One-entry choice menu. The adapter parameters are built by
	''' InitializeNetshNetworkBridgeSetAdapterData below.
	''' </summary>
	Public Function InitializeNetshNetworkBridgeSetData() As Form1.MyListviewItemsStruct
		Dim netShellBridgeSetData_ As Form1.MyListviewItemsStruct
		With netShellBridgeSetData_
			' An upper bound of 0 gives exactly one slot, so the Count of 1 must change together
			' with it.
			.Item = New Form1.MyListviewItemStruct(0) {}
			.Count = 1
			.ExtractDataOfSelectedItemOnly = True
			.CurrentlySelectedItem = -1
			.ParentName = "Netsh Bridge Set"

			.Item(0).NameText = "Adapter"
			.Item(0).Switch = "adapter"
			.Item(0).SyntaxID = 4
			.Item(0).Index = 0
			.Item(0).SubListviewItems = InitializeNetshNetworkBridgeSetAdapterData()

		End With
		Return netShellBridgeSetData_
	End Function
End Module
