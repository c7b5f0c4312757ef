' Builds the leaf field list for dumping automatic DHCP settings. It holds an optional output file
' text box using the > switch with a save-file browse dialog, followed by a help entry.
Option Compare Text
Option Strict Off
Option Explicit On


Module Routing_IP_AutoDHCP_Dump

    Public Function InitializeNetshRoutingIPAutoDHCPDumpData() As Form1.MyListviewItemsStruct
        InitializeNetshRoutingIPAutoDHCPDumpData = Nothing

        InitializeNetshRoutingIPAutoDHCPDumpData.Count = 2
        ReDim InitializeNetshRoutingIPAutoDHCPDumpData.Item(1)
        InitializeNetshRoutingIPAutoDHCPDumpData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshRoutingIPAutoDHCPDumpData.IsEndOfBranch = True
        InitializeNetshRoutingIPAutoDHCPDumpData.CurrentlySelectedItem = -1
        Dim item As Form1.MyListviewItemStruct

        'ListView Item #0
        item.NameText = "OutputToFile"
        item.InputControlType = InputControlTypeEnum.TextBox

        ' The switch is the redirection sign >. This field sets neither
        ' ConcatenateTextValueToPrevText nor IsRequired, unlike the text fields in the other
        ' lists.
        item.Switch = ">"
        item.Index = 0
        item.SyntaxID = 7
        item.QuoteIfSpace = True
        ' Among these lists, BrowseDialogType is set only on this field. QuoteIfSpace stays on
        ' because file paths may contain spaces.
        item.BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
        ' The field uses the group 1 background even though it is not marked required.
        item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_

        InitializeNetshRoutingIPAutoDHCPDumpData.Item(0) = item
        item = Nothing


        'other items like "/?"  button.
        item.IsHelpItem = True
        item.NameText = "Help"
        item.Switch = "/?"
        item.ExecuteOnDBLClick = True
        item.Index = 1
        item.PermanentBgColor = globalHelpItemBackgroundColor_
        item.SyntaxID = 8

        InitializeNetshRoutingIPAutoDHCPDumpData.Item(1) = item
        item = Nothing
    End Function
End Module
