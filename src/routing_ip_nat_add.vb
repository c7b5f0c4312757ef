' Builds the six-entry menu table for the NAT add subcommands and returns it by value. Four
' entries get their child tables from other Initialize functions, which are called in turn while
' this function runs, so each call builds the whole subtree afresh. FTP and H323 get no child
' table; they are flagged as leaves with ExecuteOnDBLClick instead.
Option Compare Text
Option Explicit On

Module Routing_IP_NAT_Add

	Public Function InitializeNetshRoutingIPNATAddData() As Form1.MyListviewItemsStruct
		Dim Routing_IP_NAT_AddData As New Form1.MyListviewItemsStruct
		' ReDim Item(5) gives slots 0 through 5, which is why Count is 6; the two must change
		' together when an entry is added or removed.
		ReDim Routing_IP_NAT_AddData.Item(5)
		Routing_IP_NAT_AddData.Count = 6
		Routing_IP_NAT_AddData.ExtractDataOfSelectedItemOnly = True
        ' -1 lies outside 0..5, so no entry starts selected.
        Routing_IP_NAT_AddData.CurrentlySelectedItem = -1
		Routing_IP_NAT_AddData.ParentName = "Netsh Routing IP NAT Add"

		With Routing_IP_NAT_AddData.Item(0)
			.NameText = "AddressMapping"
            .Switch = "addressmapping"
			.SyntaxID = 6
            .Index = 0
            .SubListviewItems = InitializeNetshRoutingIPNATAddAddressMappingData()
		End With

		With Routing_IP_NAT_AddData.Item(1)
			.NameText = "AddressRange"
            .Switch = "addressrange"
            .SyntaxID = 6
            .Index = 1
            .SubListviewItems = InitializeNetshRoutingIPNATAddAddressRangeData()
		End With

		With Routing_IP_NAT_AddData.Item(2)
			.NameText = "FTP"
			.Switch = "ftp"
			.SyntaxID = 6
            .Index = 2
			.ExecuteOnDBLClick = True
            .IsLeaf = True
		End With

        With Routing_IP_NAT_AddData.Item(3)
            .NameText = "H323"
            .Switch = "H323"
            .SyntaxID = 6
            .Index = 3
            .ExecuteOnDBLClick = True
            .IsLeaf = True
        End With

		With Routing_IP_NAT_AddData.Item(4)
			.NameText = "Interface"
			.Switch = "interface"
            .SyntaxID = 6
            .Index = 4
            .SubListviewItems = InitializeNetshRoutingIPNATAddInterfaceData()
		End With

        With Routing_IP_NAT_AddData.Item(5)
            .NameText = "PortMapping"
            .Switch = "portmapping"
            .SyntaxID = 6
            .Index = 5
            .SubListviewItems = InitializeNetshRoutingIPNATAddPortMappingData()
        End With

		Return Routing_IP_NAT_AddData
	End Function

End Module
