' Builds the two-entry menu table for the NAT set subcommands. It calls the global and interface
' builders, so both child tables are built while this function runs.
Option Compare Text
Option Explicit On

Module Routing_IP_NAT_Set

	Public Function InitializeNetshRoutingIPNATSetData() As Form1.MyListviewItemsStruct
		Dim Routing_IP_NAT_SetData As New Form1.MyListviewItemsStruct
		' Item(1) gives two slots, hence Count 2, and the -1 below leaves both unselected.
		ReDim Routing_IP_NAT_SetData.Item(1)
		Routing_IP_NAT_SetData.Count = 2
        Routing_IP_NAT_SetData.ExtractDataOfSelectedItemOnly = True
        Routing_IP_NAT_SetData.CurrentlySelectedItem = -1
		Routing_IP_NAT_SetData.ParentName = "Netsh Routing IP NAT Set"

		With Routing_IP_NAT_SetData.Item(0)
			.NameText = "Global"
			.Switch = "global"
			.SyntaxID = 6
            .Index = 0
			.ExecuteOnDBLClick = True
			.IsLeaf = True
            .SubListviewItems = InitializeNetshRoutingIPNATSetGlobalData()
		End With

		With Routing_IP_NAT_SetData.Item(1)
			.NameText = "Interface"
			.Switch = "interface"
			.SyntaxID = 6
            .Index = 1
			.SubListviewItems = InitializeNetshRoutingIPNATSetInterfaceData()
		End With

		Return Routing_IP_NAT_SetData
	End Function

End Module
