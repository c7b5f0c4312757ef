' Builds a two-field input list: a required Domain/ApplicationDirectoryPartitionDN field with
' SyntaxID 3 at slot 0, then a required ServerDNSName field with SyntaxID 4 at slot 1. The list
' ends its branch and has ExtractDataOfSelectedItemOnly off.
Option Compare Text
Option Strict On
Option Explicit On 
Module NTDSUtility_DomainMgmt_Precreate

	Function InitializeNTDSUtilityDomainMgmtPrecreateData() As Form1.MyListviewItemsStruct
		Dim pRECREATE As Form1.MyListviewItemsStruct
		pRECREATE = New Form1.MyListviewItemsStruct
		With pRECREATE
			' Count 2 and ReDim .Item(1) describe the same two slots and must be changed together.
			.Count = 2
			ReDim .Item(1)
			.ExtractDataOfSelectedItemOnly = False
			.IsEndOfBranch = True
			.CurrentlySelectedItem = -1
		End With

		Dim dOMAINDNSNAMEITEM, dCDNSNAMEITEM As Form1.MyListviewItemStruct

		dOMAINDNSNAMEITEM = New Form1.MyListviewItemStruct
		With dOMAINDNSNAMEITEM
			.Index = 0
			.NameText = "Domain/ApplicationDirectoryPartitionDN"
			.InputControlType = 1
			.IsRequired = True
			.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
			.SyntaxID = 3
			pRECREATE.Item(.Index) = dOMAINDNSNAMEITEM
		End With

		' The variable is named dCDNSNAMEITEM, but the text this field shows is ServerDNSName.
		dCDNSNAMEITEM = New Form1.MyListviewItemStruct
		With dCDNSNAMEITEM
			.Index = 1
			.NameText = "ServerDNSName"
			.InputControlType = 1
			.IsRequired = True
			.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
			.SyntaxID = 4
			pRECREATE.Item(.Index) = dCDNSNAMEITEM
		End With
		Return pRECREATE
	End Function
End Module
