' Builds the end-of-branch table for the NAT dump command: one output-file input that is not
' marked required, and a help entry.
Option Compare Text
Option Explicit On

Module Routing_IP_NAT_Dump

	Public Function InitializeNetshRoutingIPNATDumpData() As Form1.MyListviewItemsStruct
		Dim Routing_IP_NAT_DumpData As New Form1.MyListviewItemsStruct
        Routing_IP_NAT_DumpData.Count = 2
        ' Item(1) gives two slots, matching Count 2.
        ReDim Routing_IP_NAT_DumpData.Item(1)
		Routing_IP_NAT_DumpData.ExtractDataOfSelectedItemOnly = False
		Routing_IP_NAT_DumpData.IsEndOfBranch = True
		Routing_IP_NAT_DumpData.CurrentlySelectedItem = -1

		With Routing_IP_NAT_DumpData.Item(0)
			.Index = 0
			.NameText = "OutputToFile"
			.Switch = ">"
			.InputControlType = 1
			' The '>' switch is paired with the save-file browse dialog type, and QuoteIfSpace
			' covers paths that contain spaces.
			.BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
			.QuoteIfSpace = True
			.PermanentBgColor = GlobalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
		End With

        With Routing_IP_NAT_DumpData.Item(1)
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 8
        End With

		Return Routing_IP_NAT_DumpData
	End Function

End Module
