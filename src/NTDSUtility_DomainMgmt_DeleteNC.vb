' Builds a one-field input list whose only entry is a required ApplicationDirectoryPartitionDN
' text field with SyntaxID 3, marked as the end of its branch with ExtractDataOfSelectedItemOnly
' off.
Option Compare Text
Option Strict On
Option Explicit On 
Module NTDSUtility_DomainMgmt_DeleteNC

	Function InitializeNTDSUtilityDomainMgmtDeleteNCData() As Form1.MyListviewItemsStruct
		Dim dELETENC As Form1.MyListviewItemsStruct
		dELETENC = New Form1.MyListviewItemsStruct
		With dELETENC
			' Count 1 pairs with ReDim .Item(0), a single slot at index 0, where the field stores
			' itself through its Index.
			.Count = 1
			ReDim .Item(0)
			.ExtractDataOfSelectedItemOnly = False
			.IsEndOfBranch = True
			.CurrentlySelectedItem = -1
		End With

		Dim aPPLICATIONDIRECTORYPARTITIONDNITEM As Form1.MyListviewItemStruct

		aPPLICATIONDIRECTORYPARTITIONDNITEM = New Form1.MyListviewItemStruct
		With aPPLICATIONDIRECTORYPARTITIONDNITEM
			.Index = 0
			.NameText = "ApplicationDirectoryPartitionDN"
			.InputControlType = 1
			.IsRequired = True
			.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
			.SyntaxID = 3
			dELETENC.Item(.Index) = aPPLICATIONDIRECTORYPARTITIONDNITEM
		End With
		Return dELETENC
	End Function
End Module
