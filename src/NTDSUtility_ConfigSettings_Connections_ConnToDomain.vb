Option Compare Text
Option Strict On
Option Explicit On 
Module NTDSUtility_ConfigSettings_Connections_ConnToDomain

	''' <summary>
	''' Input form for connecting to a domain. It has one required field, the DNS domain name.
	''' </summary>
	Function InitializeNTDSUtilityConfigSettingsConnectionsConnToDomainData() As Form1.MyListviewItemsStruct
		Dim connToDomainData_ As Form1.MyListviewItemsStruct
		connToDomainData_ = New Form1.MyListviewItemsStruct
		With connToDomainData_
			' Count must match the slots made by ReDim; here that is one slot, at index 0.
			.Count = 1			' Initialize NTDSUtility Connections ConnToDomain
			ReDim .Item(0)			' Initialize NTDSUtility Connections ConnToDomain
			.ExtractDataOfSelectedItemOnly = False			' Initialize NTDSUtility Connections ConnToDomain
			' Marked as the end of its branch; its field sets no SubListviewItems.
			.IsEndOfBranch = True			' Initialize NTDSUtility Connections ConnToDomain
			.CurrentlySelectedItem = -1			' Initialize NTDSUtility Connections ConnToDomain
		End With

		Dim iTEM As Form1.MyListviewItemStruct
		iTEM = New Form1.MyListviewItemStruct			' Initialize NTDSUtility Connections ConnToDomain
		With iTEM
			.Index = 0
			.NameText = "DNSDomainName"			' Initialize NTDSUtility Connections ConnToDomain
			.InputControlType = 1			' Initialize NTDSUtility Connections ConnToDomain
			.IsRequired = True
			.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
			.SyntaxID = 4

			' The field is stored at .Index, so .Index must be a free slot below Count.
			connToDomainData_.Item(.Index) = iTEM			' Initialize NTDSUtility Connections ConnToDomain
		End With
		Return connToDomainData_			' Initialize NTDSUtility Connections ConnToDomain
	End Function
End Module
