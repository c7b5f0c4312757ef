' Builds the parameter list for netsh routing IP DNSProxy dump: an output-file entry whose switch
' is ">", then a help entry with "/?". The list is flagged IsEndOfBranch and starts with
' CurrentlySelectedItem at -1.
Option Compare Text
Option Strict On
Module Routing_IP_DNSProxy_Dump
    Public Function InitializeNetshRoutingIPDNSProxyDumpData() As Form1.MyListviewItemsStruct


        Dim lvItems As New Form1.MyListviewItemsStruct
        lvItems.Count = 2
        ReDim lvItems.Item(1)
        lvItems.ExtractDataOfSelectedItemOnly = False
        lvItems.IsEndOfBranch = True
        lvItems.CurrentlySelectedItem = -1

        Dim lvi As Form1.MyListviewItemStruct
        lvi = New Form1.MyListviewItemStruct

        lvi.Index = 0
        lvi.NameText = "OutputToFile"
        lvi.Switch = ">"
        lvi.InputControlType = 1
        ' Only this entry pairs its text input with BrowseDialogTypeEnum.SaveFileDialog, and it
        ' leaves ConcatenateTextValueToPrevText unset, unlike the "name=" style parameters in the
        ' other lists.
        lvi.BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
        lvi.QuoteIfSpace = True
        lvi.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        lvi.SyntaxID = 7
        lvItems.Item(0) = lvi

        lvi = New Form1.MyListviewItemStruct
        lvi.Index = 1
        lvi.NameText = "Help"
        lvi.Switch = "/?"
        lvi.ExecuteOnDBLClick = True
        lvi.PermanentBgColor = globalHelpItemBackgroundColor_
        lvi.IsHelpItem = True
        lvi.SyntaxID = 8

        lvItems.Item(1) = lvi

        Return lvItems
    End Function
End Module
