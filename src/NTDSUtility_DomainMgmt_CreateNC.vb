' Builds an input list of two required text fields, ApplicationDirectoryPartitionDN (SyntaxID 3)
' and DCDNSName (SyntaxID 4), marked as the end of its branch with ExtractDataOfSelectedItemOnly
' off. Each field is stored at the slot named by its own Index.
Option Compare Text
Option Strict On
Option Explicit On 
Module NTDSUtility_DomainMgmt_CreateNC

	Function InitializeNTDSUtilityDomainMgmtCreateNCData() As Form1.MyListviewItemsStruct
		Dim cREATENC As Form1.MyListviewItemsStruct
		cREATENC = New Form1.MyListviewItemsStruct
		With cREATENC
			' Count 2 matches the two slots from ReDim .Item(1); both must change together if a
			' field is added.
			.Count = 2
			ReDim .Item(1)
			.ExtractDataOfSelectedItemOnly = False
			.IsEndOfBranch = True
			.CurrentlySelectedItem = -1
		End With

		Dim aPPLICATIONDIRECTORYPARTITIONDNITEM, dCDNSNAMEITEM As Form1.MyListviewItemStruct

		aPPLICATIONDIRECTORYPARTITIONDNITEM = New Form1.MyListviewItemStruct
		With aPPLICATIONDIRECTORYPARTITIONDNITEM
			.Index = 0
			.NameText = "ApplicationDirectoryPartitionDN"
			.InputControlType = 1
			.IsRequired = True
			.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
			.SyntaxID = 3
			cREATENC.Item(.Index) = aPPLICATIONDIRECTORYPARTITIONDNITEM
		End With

		dCDNSNAMEITEM = New Form1.MyListviewItemStruct
		With dCDNSNAMEITEM
			.Index = 1
			.NameText = "DCDNSName"
			.InputControlType = 1
			.IsRequired = True
			.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
			.SyntaxID = 4
			cREATENC.Item(.Index) = dCDNSNAMEITEM
		End With
		Return cREATENC
	End Function
End Module
