Option Compare Text
Option Strict On
Option Explicit On 
Module NTDSUtility_ConfigSettings_Connections_ConnToServer

	''' <summary>
	''' Input form for connecting to a server. Its one required field takes a DNS name or an IP
	''' address.
	''' </summary>
	Function InitializeNTDSUtilityConfigSettingsConnectionsConnToServerData() As Form1.MyListviewItemsStruct
		Dim connToServerData_ As Form1.MyListviewItemsStruct
		connToServerData_ = New Form1.MyListviewItemsStruct			' Initialize NTDSUtility Connections ConnToServer
		With connToServerData_
			' Count 1 goes with ReDim .Item(0), so change both together.
			.Count = 1			' Initialize NTDSUtility Connections ConnToServer
			ReDim .Item(0)			' Initialize NTDSUtility Connections ConnToServer
			.ExtractDataOfSelectedItemOnly = False			' Initialize NTDSUtility Connections ConnToServer
			' Flagged as the end of its branch, like the other input forms here.
			.IsEndOfBranch = True			' Initialize NTDSUtility Connections ConnToServer
			.CurrentlySelectedItem = -1			' Initialize NTDSUtility Connections ConnToServer
		End With

		Dim tEM As Form1.MyListviewItemStruct
		tEM = New Form1.MyListviewItemStruct			' Initialize NTDSUtility Connections ConnToServer
		With tEM
			.Index = 0
			.NameText = "ServerDNSName/IPAddress"			' Initialize NTDSUtility Connections ConnToServer
			.InputControlType = 1			' Initialize NTDSUtility Connections ConnToServer
			.IsRequired = True
			.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
			.SyntaxID = 4

			' The field lands in the slot named by .Index, so .Index must stay 0 in this one-slot
			' form.
			connToServerData_.Item(.Index) = tEM			' Initialize NTDSUtility Connections ConnToServer
		End With
		Return connToServerData_			' Initialize NTDSUtility Connections ConnToServer
	End Function
End Module
