' Builds a four-entry list (Domain, NamingContext, Server, Site), each with a "Select ..." Switch
' phrase, SyntaxID 1 and a sub-list from its own Select_* initializer. No entry is a leaf or runs
' on double click.
Option Compare Text
Option Strict On
Option Explicit On 
Module NTDSUtility_DomainMgmt_SelOpTarget_Select

	Function InitializeNTDSUtilityDomainMgmtSelOpTargetSelectData() As Form1.MyListviewItemsStruct
		Dim sELECTData As Form1.MyListviewItemsStruct
		sELECTData = New Form1.MyListviewItemsStruct		' Initialize NTDSUtility DomainMgmt SelOpTarget Select
		With sELECTData
			' Four slots (0 to 3) match Count 4, and each Index equals its slot.
			ReDim .Item(3)
			.Count = 4
			.ExtractDataOfSelectedItemOnly = True
			.CurrentlySelectedItem = -1

			.Item(0).NameText = "Domain"
			.Item(0).Switch = "Select domain"
			.Item(0).SyntaxID = 1
			.Item(0).Index = 0
			' Each sub-list initializer here returns a one-field input list that asks for a
			' required Index value.
			.Item(0).SubListviewItems = InitializeNTDSUtilityDomainMgmtSelOpTargetSelectDomainData()

			.Item(1).NameText = "NamingContext"
			.Item(1).Switch = "Select Naming Context"
			.Item(1).SyntaxID = 1
			.Item(1).Index = 1
			.Item(1).SubListviewItems = InitializeNTDSUtilityDomainMgmtSelOpTargetSelectNamingContextData()

			.Item(2).NameText = "Server"
			.Item(2).Switch = "Select server"
			.Item(2).SyntaxID = 1
			.Item(2).Index = 2
			.Item(2).SubListviewItems = InitializeNTDSUtilityDomainMgmtSelOpTargetSelectServerData()

			.Item(3).NameText = "Site"
			.Item(3).Switch = "Select site"
			.Item(3).SyntaxID = 1
			.Item(3).Index = 3
			.Item(3).SubListviewItems = InitializeNTDSUtilityDomainMgmtSelOpTargetSelectSiteData()

		End With
		Return sELECTData
	End Function
End Module
