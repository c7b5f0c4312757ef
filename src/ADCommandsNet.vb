' Builds a four-entry top-level list (Accounts, Computer, Group, User), each entry with a
' lowercase switch word, SyntaxID 2 and a sub-list from its own initializer. The array is
' over-allocated, filled in order through a running index, then trimmed and counted.
Option Compare Text
Option Explicit On 
Option Strict On

Module ADCommandsNet

	Public Function InitializeADCommandsNetData() As CommandXpress.Form1.MyListviewItemsStruct
		Dim listviewItemsStruct_ As Form1.MyListviewItemsStruct
		Dim listviewItemStruct_ As Form1.MyListviewItemStruct
		Dim index As Integer
		listviewItemsStruct_ = New Form1.MyListviewItemsStruct
		With listviewItemsStruct_
			' Reserves 26 slots (0 to 25); the ReDim Preserve at the end cuts the array down to
			' the entries actually filled.
			ReDim .Item(25)
			.ExtractDataOfSelectedItemOnly = True
			.CurrentlySelectedItem = -1
		End With
		listviewItemStruct_ = New Form1.MyListviewItemStruct
		' Starts at -1 so the first increment gives 0, keeping each entry's Index equal to its
		' array slot.
		index = -1
		
		listviewItemStruct_ = My.Forms.Form1.InitializeMylisviewItemStruct()
		With listviewItemStruct_
			index += 1
			.Index = index
			.NameText = "Accounts"
			.Switch = "accounts"
			.ExecuteOnDBLClick = True
			.SubListviewItems = InitializeNetAccountsData()
			.SyntaxID = 2
			listviewItemsStruct_.Item(.Index) = listviewItemStruct_
		End With
		listviewItemStruct_ = My.Forms.Form1.InitializeMylisviewItemStruct()
		With listviewItemStruct_
			index += 1
			.Index = index
			.NameText = "Computer"
			.Switch = "computer"
			' Unlike the other three entries, this one leaves ExecuteOnDBLClick as
			' InitializeMylisviewItemStruct returned it.
			.SubListviewItems = InitializeNetComputerData()
			.SyntaxID = 2
			listviewItemsStruct_.Item(.Index) = listviewItemStruct_
		End With
		listviewItemStruct_ = My.Forms.Form1.InitializeMylisviewItemStruct()
		With listviewItemStruct_
			index += 1
			.Index = index
			.NameText = "Group"
			.Switch = "group"
			.ExecuteOnDBLClick = True
			.SubListviewItems = InitializeNetGroupData()
			.SyntaxID = 2
			listviewItemsStruct_.Item(.Index) = listviewItemStruct_
		End With
		listviewItemStruct_ = My.Forms.Form1.InitializeMylisviewItemStruct()
		With listviewItemStruct_
			index += 1
			.Index = index
			.NameText = "User"
			.Switch = "user"
			.ExecuteOnDBLClick = True
			.SubListviewItems = InitializeNetUserData()
			.SyntaxID = 2
			listviewItemsStruct_.Item(.Index) = listviewItemStruct_
		End With
		' With four entries index ends at 3, so slots 0 to 3 survive and Count becomes 4.
		ReDim Preserve listviewItemsStruct_.Item(index)
		listviewItemsStruct_.Count = index + 1
		Return listviewItemsStruct_
	End Function
End Module
