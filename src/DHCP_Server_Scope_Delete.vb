Module DHCP_Server_Scope_Delete
	'Start of Netsh DHCP Server Scope Delete Data
	Public Function InitializeNetshDHCPServerScopedeleteData() As Form1.MyListviewItemsStruct

		' Parent list of the six delete subcommands; each child module writes into
		' .ITEm(n).SubListviewItems of this list.
		With NetCommandsVirtualListviewTrEE_.ItEM(7).SubListviewItems.ITEm(1).SubListviewItems.ITEm(2).SubListviewItems.ITEm(7).SubListviewItems.ITEm(1).SubListviewItems

			' Must come before the child initializer calls, or ReDim without Preserve would
			' discard the parameter lists they fill.
			ReDim .ITEm(5)
			.COunt = 6
			' True here, where the six entries are alternative subcommands, while every leaf list
			' sets it False.
			.ExtractDataOfSelectedItemOnly = True
			.CurrentlySelectedItem = -1
			'Start Exclude Range
			.ITEm(0).NameText = "ExcludeRange"
			.ITEm(0).Switch = "excluderange"
			.ITEm(0).SyntaxID = 7
			.ITEm(0).Index = 0
			' Called after slot 0 is set up; the callee fills slot 0's SubListviewItems.
			DHCP_Server_Scope_Delete_ExcludeRange.InitializeNetshDHCPServerScopeDeleteExcludeRangeData()
			'Start IPRange
			.ITEm(1).NameText = "IPRange"
			.ITEm(1).Switch = "iprange"
			.ITEm(1).SyntaxID = 7
			.ITEm(1).Index = 1
			DHCP_Server_Scope_Delete_IPRange.InitializeNetshDHCPServerScopeDeleteIPRangeData()
			'Start Lease
			.ITEm(2).NameText = "Lease"
			.ITEm(2).Switch = "lease"
			.ITEm(2).SyntaxID = 7
			.ITEm(2).Index = 2
			DHCP_Server_Scope_Delete_Lease.InitializeNetshDHCPServerScopeDeleteLeaseData()
			'Start OptionValue
			.ITEm(3).NameText = "OptionValue"
			.ITEm(3).Switch = "optionvalue"
			.ITEm(3).SyntaxID = 7
			.ITEm(3).Index = 3
			DHCP_Server_Scope_Delete_OptionValue.InitializeNetshDHCPServerScopeDeleteOptionValueData()
			'Start ReservedIP
			.ITEm(4).NameText = "ReservedIP"
			.ITEm(4).Switch = "reservedip"
			.ITEm(4).SyntaxID = 7
			.ITEm(4).Index = 4
			DHCP_Server_Scope_Delete_ReservedIP.InitializeNetshDHCPServerScopeDeleteReservedIPData()
			'Start ResOptValue
			.ITEm(5).NameText = "ResOptValue"
			.ITEm(5).Switch = "reservedoptionvalue"
			.ITEm(5).SyntaxID = 7
			.ITEm(5).Index = 5
			DHCP_Server_Scope_Delete_ReservedOptionValue.InitializeNetshDHCPServerScopeDeleteReservedOptionValueData()
		End With

		'End of Netsh DHCP Server Scope Delete Data
	End Function
End Module
