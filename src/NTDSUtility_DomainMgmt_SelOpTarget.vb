' Builds a six-entry menu list with ExtractDataOfSelectedItemOnly on. Three entries
' (SelOpTarget->>, Help and <<- Quit) are leaves run on double click. Connections also runs on
' double click but opens a sub-list, while List and Select only carry sub-lists from their own
' initializers.
Option Compare Text
Option Strict On
Option Explicit On 
Module NTDSUtility_DomainMgmt_SelOpTarget

	Function InitializeNTDSUtilityDomainMgmtSelOpTargetData() As Form1.MyListviewItemsStruct
		Dim lISTData As Form1.MyListviewItemsStruct
		lISTData = New Form1.MyListviewItemsStruct		' Initialize NTDSUtility DomainMgmt SelOpTarget
		With lISTData
			' Six slots (0 to 5) to match Count 6; the entries are then filled directly through
			' .Item(n), so each new entry needs both numbers raised.
			ReDim .Item(5)
			.Count = 6
			.ExtractDataOfSelectedItemOnly = True
			.CurrentlySelectedItem = -1

			.Item(0).NameText = "SelOpTarget->>"
			.Item(0).Switch = "Select operation target"
			.Item(0).SyntaxID = 1
			.Item(0).Index = 0
			.Item(0).IsLeaf = True
			.Item(0).ExecuteOnDBLClick = True

			.Item(1).NameText = "Connections"
			.Item(1).Switch = "Connections"
			.Item(1).SyntaxID = 1
			.Item(1).Index = 1
			.Item(1).ExecuteOnDBLClick = True
			' Reuses the Connections list built by
			' InitializeNTDSUtilityConfigSettingsConnectionsData rather than defining one here.
			.Item(1).SubListviewItems = InitializeNTDSUtilityConfigSettingsConnectionsData()

			.Item(2).NameText = "Help"
			.Item(2).Switch = "Help"
			.Item(2).SyntaxID = 1
			.Item(2).Index = 2
			.Item(2).IsLeaf = True
			.Item(2).ExecuteOnDBLClick = True

			' List and Select set no Switch and no ExecuteOnDBLClick; they act through the
			' sub-lists built by the SelOpTarget_List and SelOpTarget_Select modules.
			.Item(3).NameText = "List"
			.Item(3).SyntaxID = 1
			.Item(3).Index = 3
			.Item(3).SubListviewItems = InitializeNTDSUtilityDomainMgmtSelOpTargetListData()

			.Item(4).NameText = "Select"
			.Item(4).SyntaxID = 1
			.Item(4).Index = 4
			.Item(4).SubListviewItems = InitializeNTDSUtilityDomainMgmtSelOpTargetSelectData()

			.Item(5).NameText = "<<- Quit"
			.Item(5).Switch = "Quit"
			.Item(5).SyntaxID = 1
			.Item(5).Index = 5
			.Item(5).ExecuteOnDBLClick = True
			.Item(5).IsLeaf = True

		End With
		Return lISTData
	End Function
End Module
