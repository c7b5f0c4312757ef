' Builds a one-field input list for a required Index text value with SyntaxID 3, marked as the end
' of its branch with ExtractDataOfSelectedItemOnly off.
Option Compare Text
Option Strict On
Option Explicit On 
Module NTDSUtility_DomainMgmt_SelOpTarget_Select_NamingContext

	Function InitializeNTDSUtilityDomainMgmtSelOpTargetSelectNamingContextData() As Form1.MyListviewItemsStruct
		Dim nAMINGCONTEXTDATA As Form1.MyListviewItemsStruct
		nAMINGCONTEXTDATA = New Form1.MyListviewItemsStruct
		With nAMINGCONTEXTDATA
			' One slot from ReDim .Item(0), so Count is 1; the field fills it through Index 0.
			.Count = 1
			ReDim .Item(0)
			.ExtractDataOfSelectedItemOnly = False
			.IsEndOfBranch = True
			.CurrentlySelectedItem = -1
		End With

		Dim iNDEXITEM As Form1.MyListviewItemStruct

		iNDEXITEM = New Form1.MyListviewItemStruct
		With iNDEXITEM
			.Index = 0
			.NameText = "Index"
			.InputControlType = 1
			.IsRequired = True
			.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
			.SyntaxID = 3
			nAMINGCONTEXTDATA.Item(.Index) = iNDEXITEM
		End With
		Return nAMINGCONTEXTDATA
	End Function
End Module
