Option Compare Text
Option Strict On
Option Explicit On 
Module NTDSUtility_ConfigSettings_Set

	''' <summary>
	''' Form for setting a configurable value: first the setting name, then the value to give it.
	''' </summary>
	Function InitializeNTDSUtilityConfigSettingsSetData() As Form1.MyListviewItemsStruct
		Dim setData_ As Form1.MyListviewItemsStruct
		setData_ = New Form1.MyListviewItemsStruct
		With setData_
			' Count 2 pairs with ReDim .Item(1), which gives slots 0 and 1.
			.Count = 2			' Initialize NTDSUtility ConfigSettings Set
			ReDim .Item(1)			' Initialize NTDSUtility ConfigSettings Set
			.ExtractDataOfSelectedItemOnly = False			' Initialize NTDSUtility ConfigSettings Set
			.IsEndOfBranch = True			' Initialize NTDSUtility ConfigSettings Set
			.CurrentlySelectedItem = -1			' Initialize NTDSUtility ConfigSettings Set
		End With

		Dim cONFIGURABLESETTINGITEM, vALUEITEM As Form1.MyListviewItemStruct

		cONFIGURABLESETTINGITEM = New Form1.MyListviewItemStruct			' Initialize NTDSUtility ConfigSettings Set
		With cONFIGURABLESETTINGITEM
			' The setting name takes slot 0 and the value takes slot 1, so the value always
			' follows the name in the array.
			.Index = 0
			.NameText = "ConfigurableSetting"			' Initialize NTDSUtility ConfigSettings Set
			.InputControlType = 1			' Initialize NTDSUtility ConfigSettings Set
			.IsRequired = True
			.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
			.SyntaxID = 3
			setData_.Item(.Index) = cONFIGURABLESETTINGITEM			' Initialize NTDSUtility ConfigSettings Set
		End With

		vALUEITEM = New Form1.MyListviewItemStruct			' Initialize NTDSUtility ConfigSettings Set
		With vALUEITEM
			.Index = 1
			.NameText = "Value"					' Initialize NTDSUtility ConfigSettings Set
			' Only the value field carries a Switch, "to"; the setting name field sets none.
			.Switch = "to"						' Initialize NTDSUtility ConfigSettings Set
			.InputControlType = 1	' Initialize NTDSUtility ConfigSettings Set
			.IsRequired = True
			.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
			.SyntaxID = 4
			setData_.Item(.Index) = vALUEITEM			' Initialize NTDSUtility ConfigSettings Set
		End With
		Return setData_			' Initialize NTDSUtility ConfigSettings Set
	End Function
End Module
