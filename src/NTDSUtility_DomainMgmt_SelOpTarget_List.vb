' Builds an eight-entry list with ExtractDataOfSelectedItemOnly on. Every entry is a leaf with
' SyntaxID 1 that runs on double click, pairing a short NameText label with a longer Switch
' phrase. None carries a sub-list, so this list has no deeper branch.
Option Compare Text
Option Strict On
Option Explicit On 
Module NTDSUtility_DomainMgmt_SelOpTarget_List

	Function InitializeNTDSUtilityDomainMgmtSelOpTargetListData() As Form1.MyListviewItemsStruct
		Dim lISTData As Form1.MyListviewItemsStruct
		lISTData = New Form1.MyListviewItemsStruct		' Initialize NTDSUtility DomainMgmt SelOpTarget List
		With lISTData
			' ReDim .Item(7) gives slots 0 to 7, matching Count 8 and the Index values set below;
			' adding an entry means raising both.
			ReDim .Item(7)
			.Count = 8
			.ExtractDataOfSelectedItemOnly = True
			.CurrentlySelectedItem = -1

			' NameText is the compact label and Switch the full phrase, for example CurrentSel
			' paired with "List current selections"; the same pattern holds for every entry below.
			.Item(0).NameText = "CurrentSel"
			.Item(0).Switch = "List current selections"
			.Item(0).SyntaxID = 1
			.Item(0).Index = 0
			.Item(0).IsLeaf = True
			.Item(0).ExecuteOnDBLClick = True

			.Item(1).NameText = "Domains"
			.Item(1).Switch = "List domains"
			.Item(1).SyntaxID = 1
			.Item(1).Index = 1
			.Item(1).ExecuteOnDBLClick = True
			.Item(1).IsLeaf = True

			.Item(2).NameText = "DomainsInSite"
			.Item(2).Switch = "List domains in site"
			.Item(2).SyntaxID = 1
			.Item(2).Index = 2
			.Item(2).IsLeaf = True
			.Item(2).ExecuteOnDBLClick = True

			.Item(3).NameText = "NamingContexts"
			.Item(3).Switch = "List Naming Contexts"
			.Item(3).SyntaxID = 1
			.Item(3).Index = 3
			.Item(3).ExecuteOnDBLClick = True
			.Item(3).IsLeaf = True

			' Labels such as RolesFrConSrv and SrvFrDomInSite are shortened forms of their Switch
			' phrases.
			.Item(4).NameText = "RolesFrConSrv"
			.Item(4).Switch = "List roles for connected server"
			.Item(4).SyntaxID = 1
			.Item(4).Index = 4
			.Item(4).IsLeaf = True
			.Item(4).ExecuteOnDBLClick = True

			.Item(5).NameText = "SrvFrDomInSite"
			.Item(5).Switch = "List servers for domain in site"
			.Item(5).SyntaxID = 1
			.Item(5).Index = 5
			.Item(5).ExecuteOnDBLClick = True
			.Item(5).IsLeaf = True

			.Item(6).NameText = "ServersInSite"
			.Item(6).Switch = "List servers in site"
			.Item(6).SyntaxID = 1
			.Item(6).Index = 6
			.Item(6).ExecuteOnDBLClick = True
			.Item(6).IsLeaf = True

			.Item(7).NameText = "Sites"
			.Item(7).Switch = "List sites"
			.Item(7).SyntaxID = 1
			.Item(7).Index = 7
			.Item(7).ExecuteOnDBLClick = True
			.Item(7).IsLeaf = True

		End With
		Return lISTData
	End Function
End Module
