' Builds an input list of two required text fields, ApplicationDirectoryPartitionDN at slot 0 with
' SyntaxID 3 and DCFullDNSName at slot 1 with SyntaxID 4. The list is flagged as the end of its
' branch, has ExtractDataOfSelectedItemOnly off, and sets each field's Index to its own array
' slot.
Option Compare Text
Option Strict On
Option Explicit On 
Module NTDSUtility_DomainMgmt_AddNCReplica

	Function InitializeNTDSUtilityDomainMgmtAddNCReplicaData() As Form1.MyListviewItemsStruct
		Dim aDDNCREPLICA As Form1.MyListviewItemsStruct
		aDDNCREPLICA = New Form1.MyListviewItemsStruct
		With aDDNCREPLICA
			' Count and the ReDim bound move together: ReDim .Item(1) gives slots 0 and 1, so
			' Count is 2; adding a field means raising both.
			.Count = 2
			ReDim .Item(1)
			.ExtractDataOfSelectedItemOnly = False
			.IsEndOfBranch = True
			.CurrentlySelectedItem = -1
		End With

		Dim aPPLICATIONDIRECTORYPARTITIONDNITEM, dCFULLDNSNAMEITEM As Form1.MyListviewItemStruct

		aPPLICATIONDIRECTORYPARTITIONDNITEM = New Form1.MyListviewItemStruct
		With aPPLICATIONDIRECTORYPARTITIONDNITEM
			.Index = 0
			.NameText = "ApplicationDirectoryPartitionDN"
			.InputControlType = 1
			.IsRequired = True
			.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
			.SyntaxID = 3
			aDDNCREPLICA.Item(.Index) = aPPLICATIONDIRECTORYPARTITIONDNITEM
		End With

		dCFULLDNSNAMEITEM = New Form1.MyListviewItemStruct
		With dCFULLDNSNAMEITEM
			.Index = 1
			.NameText = "DCFullDNSName"
			.InputControlType = 1
			.IsRequired = True
			.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
			.SyntaxID = 4
			aDDNCREPLICA.Item(.Index) = dCFULLDNSNAMEITEM
		End With
		Return aDDNCREPLICA
	End Function
End Module
