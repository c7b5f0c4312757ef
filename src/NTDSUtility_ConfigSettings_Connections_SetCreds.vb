Option Compare Text
Option Strict On
Option Explicit On 
Module NTDSUtility_ConfigSettings_Connections_SetCreds

	''' <summary>
	''' Credentials form with three required fields, in this order: domain, user, password.
	''' </summary>
	Function InitializeNTDSUtilityConfigSettingsConnectionsSetCredsData() As Form1.MyListviewItemsStruct
		Dim setCredsData_ As Form1.MyListviewItemsStruct
		setCredsData_ = New Form1.MyListviewItemsStruct
		With setCredsData_
			' Three fields need Count 3 and ReDim .Item(2), which makes slots 0 to 2.
			.Count = 3
			ReDim .Item(2)
			.ExtractDataOfSelectedItemOnly = False
			.IsEndOfBranch = True
			.CurrentlySelectedItem = -1
		End With

		Dim domainItem_, userItem_, passwordItem_ As Form1.MyListviewItemStruct

		domainItem_ = New Form1.MyListviewItemStruct
		userItem_ = New Form1.MyListviewItemStruct
		passwordItem_ = New Form1.MyListviewItemStruct

		' Each field is stored at its own .Index. The values 0, 1 and 2 must stay distinct and fix
		' each field's slot.
		domainItem_.Index = 0
		domainItem_.NameText = "Domain"			' Initialize NTDSUtility Connections SetCreds
		domainItem_.InputControlType = 1			' Initialize NTDSUtility Connections SetCreds
		domainItem_.IsRequired = True
		domainItem_.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
		domainItem_.SyntaxID = 3
		setCredsData_.Item(domainItem_.Index) = domainItem_			' Initialize NTDSUtility Connections SetCreds

		userItem_.Index = 1
		userItem_.NameText = "User"						' Initialize NTDSUtility Connections SetCreds
		userItem_.InputControlType = 1		' Initialize NTDSUtility Connections SetCreds
		userItem_.IsRequired = True
		userItem_.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
		userItem_.SyntaxID = 4
		setCredsData_.Item(userItem_.Index) = userItem_			' Initialize NTDSUtility Connections SetCreds

		passwordItem_.Index = 2
		passwordItem_.NameText = "Password"						' Initialize NTDSUtility Connections SetCreds
		passwordItem_.InputControlType = 1		' Initialize NTDSUtility Connections SetCreds
		passwordItem_.IsRequired = True
		passwordItem_.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
		' The password field uses SyntaxID 5, unlike the 3 and 4 of the domain and user fields.
		passwordItem_.SyntaxID = 5
		setCredsData_.Item(passwordItem_.Index) = passwordItem_			' Initialize NTDSUtility Connections SetCreds

		Return setCredsData_			' Initialize NTDSUtility Connections SetCreds
	End Function
End Module
