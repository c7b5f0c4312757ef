' Builds a one-field input list: a required ApplicationDirectoryPartitionDN text field with
' SyntaxID 3, the list flagged as the end of its branch and ExtractDataOfSelectedItemOnly off.
Option Compare Text
Option Strict On
Option Explicit On 
Module NTDSUtility_DomainMgmt_ListNCInfo

	Function InitializeNTDSUtilityDomainMgmtListNCInfoData() As Form1.MyListviewItemsStruct
		Dim lISTNCINFO As Form1.MyListviewItemsStruct
		lISTNCINFO = New Form1.MyListviewItemsStruct
		With lISTNCINFO
			' ReDim .Item(0) yields one slot, so Count is 1; the field's Index of 0 chooses that
			' slot when it is stored.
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
			lISTNCINFO.Item(.Index) = aPPLICATIONDIRECTORYPARTITIONDNITEM
		End With
		Return lISTNCINFO
	End Function
End Module
