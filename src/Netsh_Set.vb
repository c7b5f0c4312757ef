''' <summary>
''' Builds the netsh set menu as a returned value with three entries, File, Machine and Mode. Each
''' entry gets a child list from the matching builder function, which is called while this list is
''' filled.
''' </summary>
Module Netsh_Set

#Region "Netsh File Sub Menu"
	Public Function InitializeNetshSetData() As Form1.MyListviewItemsStruct
		Dim netSHStaticData_ As Form1.MyListviewItemsStruct

		With netSHStaticData_
			.Item = New Form1.MyListviewItemStruct(2) {}
			.Count = 3
			.ExtractDataOfSelectedItemOnly = True
			.CurrentlySelectedItem = -1
			.ParentName = "Netsh Set"

			.Item(0).NameText = "File"
			.Item(0).Switch = "file"
			.Item(0).SyntaxID = 3
			.Item(0).Index = 0
			.Item(0).SubListviewItems = InitializeNetshSetFileData()

			.Item(1).NameText = "Machine"
			.Item(1).Switch = "machine"
			.Item(1).SyntaxID = 3
			.Item(1).Index = 1
			' Machine is marked both as a leaf and as executable on double click, yet it also gets
			' a child list, unlike File and Mode.
			.Item(1).ExecuteOnDBLClick = True
			.Item(1).IsLeaf = True
			.Item(1).SubListviewItems = InitializeNetshSetMachineData()

			.Item(2).NameText = "Mode"
			.Item(2).Switch = "mode"
			.Item(2).SyntaxID = 3
			.Item(2).Index = 2
			.Item(2).SubListviewItems = InitializeNetshSetModeData()

		End With
		Return netSHStaticData_


	End Function
#End Region


End Module
