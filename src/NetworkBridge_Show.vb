''' <summary>
''' Builds the Show menu in the same layout as the Set menu, with selection starting at -1 and a
''' single Adapter item.
''' </summary>
Module NetworkBridge_Show
	''' <summary>
	''' Show has a single entry, Adapter, whose parameter list comes from
	''' InitializeNetshNetworkBridgeShowAdapterData.
	''' </summary>
	Public Function InitializeNetshNetworkBridgeShowData() As Form1.MyListviewItemsStruct
		Dim netShellBridgeShowData_ As Form1.MyListviewItemsStruct
		With netShellBridgeShowData_
			.Item = New Form1.MyListviewItemStruct(0) {}
			.Count = 1
			.ExtractDataOfSelectedItemOnly = True
			.CurrentlySelectedItem = -1
			.ParentName = "Netsh Bridge Show"

			.Item(0).NameText = "Adapter"
			.Item(0).Switch = "adapter"
			.Item(0).SyntaxID = 4
			.Item(0).Index = 0
			' Unlike the Set entry, this item is flagged to run on double-click and as a leaf, yet
			' it still gets a parameter sublist below.
			.Item(0).ExecuteOnDBLClick = True
			.Item(0).IsLeaf = True
			.Item(0).SubListviewItems = InitializeNetshNetworkBridgeShowAdapterData()

		End With
		Return netShellBridgeShowData_
	End Function
End Module
