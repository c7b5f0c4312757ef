Module DHCP_Server_Scope_Delete
	'Start of Netsh DHCP Server Scope Delete Data
	Public Function InitializeNetshDHCPServerScopedeleteData() As Form1.MyListviewItemsStruct

		' Parent list of the six delete subcommands; each child module writes into
		' .Item(n).SubListviewItems of this list.
		With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(1).SubListviewItems

			' Must come before the child initializer calls, or ReDim without Preserve would
			' discard the parameter lists they fill.
			ReDim .Item(5)
			.COunt = 6
			' True here, where the six entries are alternative subcommands, while every leaf list
			' sets it False.
			.ExtractDataOfSelectedItemOnly = True
			.CurrentlySelectedItem = -1
			'Start Exclude Range
			.Item(0).NameText = "ExcludeRange"
			.Item(0).Switch = "excluderange"
			.Item(0).SyntaxID = 7
			.Item(0).Index = 0
			' Called after slot 0 is set up; the callee fills slot 0's SubListviewItems.
			DHCP_Server_Scope_Delete_ExcludeRange.InitializeNetshDHCPServerScopeDeleteExcludeRangeData()
			'Start IPRange
			.Item(1).NameText = "IPRange"
			.Item(1).Switch = "iprange"
			.Item(1).SyntaxID = 7
			.Item(1).Index = 1
			DHCP_Server_Scope_Delete_IPRange.InitializeNetshDHCPServerScopeDeleteIPRangeData()
			'Start Lease
			.Item(2).NameText = "Lease"
			.Item(2).Switch = "lease"
			.Item(2).SyntaxID = 7
			.Item(2).Index = 2
			DHCP_Server_Scope_Delete_Lease.InitializeNetshDHCPServerScopeDeleteLeaseData()
			'Start OptionValue
			.Item(3).NameText = "OptionValue"
			.Item(3).Switch = "optionvalue"
			.Item(3).SyntaxID = 7
			.Item(3).Index = 3
			DHCP_Server_Scope_Delete_OptionValue.InitializeNetshDHCPServerScopeDeleteOptionValueData()
			'Start ReservedIP
			.Item(4).NameText = "ReservedIP"
			.Item(4).Switch = "reservedip"
			.Item(4).SyntaxID = 7
			.Item(4).Index = 4
			DHCP_Server_Scope_Delete_ReservedIP.InitializeNetshDHCPServerScopeDeleteReservedIPData()
			'Start ResOptValue
			.Item(5).NameText = "ResOptValue"
			.Item(5).Switch = "reservedoptionvalue"
			.Item(5).SyntaxID = 7
			.Item(5).Index = 5
			DHCP_Server_Scope_Delete_ReservedOptionValue.InitializeNetshDHCPServerScopeDeleteReservedOptionValueData()
		End With

		'End of Netsh DHCP Server Scope Delete Data
	End Function
End Module
