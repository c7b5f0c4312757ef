' Builds an input list of two required text fields, ApplicationDirectoryPartitionDN (SyntaxID 3)
' and DCDNSName (SyntaxID 4), flagged as the end of its branch with ExtractDataOfSelectedItemOnly
' off. Each field stores itself at the slot given by its own Index.
Option Compare Text
Option Strict On
Option Explicit On 
Module NTDSUtility_DomainMgmt_RemNCReplica

	Function InitializeNTDSUtilityDomainMgmtRemNCReplicaData() As Form1.MyListviewItemsStruct
		Dim rEMNCREPLICA As Form1.MyListviewItemsStruct
		rEMNCREPLICA = New Form1.MyListviewItemsStruct
		With rEMNCREPLICA
			' ReDim .Item(1) gives slots 0 and 1, so Count is 2; a third field would need both
			' values raised by one.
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
			rEMNCREPLICA.Item(.Index) = aPPLICATIONDIRECTORYPARTITIONDNITEM
		End With

		dCDNSNAMEITEM = New Form1.MyListviewItemStruct
		With dCDNSNAMEITEM
			.Index = 1
			.NameText = "DCDNSName"
			.InputControlType = 1
			.IsRequired = True
			.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
			.SyntaxID = 4
			rEMNCREPLICA.Item(.Index) = dCDNSNAMEITEM
		End With
		Return rEMNCREPLICA
	End Function
End Module
