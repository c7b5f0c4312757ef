' Builds a one-field input list holding a required ApplicationDirectoryPartitionDN text field with
' SyntaxID 3; the list ends its branch and has ExtractDataOfSelectedItemOnly off.
Option Compare Text
Option Strict On
Option Explicit On 
Module NTDSUtility_DomainMgmt_ListNCReplicas

	Function InitializeNTDSUtilityDomainMgmtListNCReplicasData() As Form1.MyListviewItemsStruct
		Dim lISTNCREPLICAS As Form1.MyListviewItemsStruct
		lISTNCREPLICAS = New Form1.MyListviewItemsStruct
		With lISTNCREPLICAS
			' Count must equal the array length, here one slot from ReDim .Item(0), filled by the
			' field at Index 0.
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
			lISTNCREPLICAS.Item(.Index) = aPPLICATIONDIRECTORYPARTITIONDNITEM
		End With
		Return lISTNCREPLICAS
	End Function
End Module
