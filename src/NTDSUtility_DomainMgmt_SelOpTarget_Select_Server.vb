' Builds a one-field input list holding a required Index text field with SyntaxID 3; the list ends
' its branch and has ExtractDataOfSelectedItemOnly off.
Option Compare Text
Option Strict On
Option Explicit On 
Module NTDSUtility_DomainMgmt_SelOpTarget_Select_Server

	Function InitializeNTDSUtilityDomainMgmtSelOpTargetSelectServerData() As Form1.MyListviewItemsStruct
		Dim sERVERDATA As Form1.MyListviewItemsStruct
		sERVERDATA = New Form1.MyListviewItemsStruct
		With sERVERDATA
			' Count must equal the array length, one slot here.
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
			sERVERDATA.Item(.Index) = iNDEXITEM
		End With
		Return sERVERDATA
	End Function
End Module
