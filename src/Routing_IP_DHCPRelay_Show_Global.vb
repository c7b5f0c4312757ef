' Builds the parameter list for netsh routing IP DHCPRelay show global: one optional refresh-rate
' text entry with the switch "rr=", then a help entry with "/?". The list is marked IsEndOfBranch,
' and ExtractDataOfSelectedItemOnly is False here, the opposite of the command-level lists.
Option Compare Text
Option Strict On
Module Routing_IP_DHCPRelay_Show_Global
    Public Function InitializeNetshRoutingIPDHCPRelayShowGlobalData() As Form1.MyListviewItemsStruct


        Dim lvItems As New Form1.MyListviewItemsStruct
        lvItems.Count = 2
        ' ReDim Item(1) gives two slots, indexes 0 and 1, matching Count 2.
        ReDim lvItems.Item(1)
        lvItems.ExtractDataOfSelectedItemOnly = False
        lvItems.IsEndOfBranch = True
        lvItems.CurrentlySelectedItem = -1
        lvItems.ParentName = "Netsh routing IP DHCPRelay Show Global"
        Dim lvi As Form1.MyListviewItemStruct
        ' The same lvi variable is filled for each entry, and assigning New before each one clears
        ' every field set for the previous entry.
        lvi = New Form1.MyListviewItemStruct

        lvi.Index = 0
        lvi.NameText = "RefreshRate"
        lvi.Switch = "rr="
        lvi.InputControlType = 1
        lvi.QuoteIfSpace = True
        lvi.ConcatenateTextValueToPrevText = True
        lvi.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        lvi.SyntaxID = 7
        lvItems.Item(0) = lvi


        '************************************************************************
        '**                                                                    **
        '**        Help Listview Item                                          **
        '**                                                                    **
        '************************************************************************
        lvi = New Form1.MyListviewItemStruct
        lvi.Index = 1
        lvi.NameText = "Help"
        lvi.Switch = "/?"
        lvi.ExecuteOnDBLClick = True
        lvi.PermanentBgColor = globalHelpItemBackgroundColor_
        lvi.IsHelpItem = True
        ' Parameter entries take SyntaxID from 7 upward, and the help entry here takes 8.
        lvi.SyntaxID = 8

        lvItems.Item(1) = lvi

        Return lvItems
    End Function
End Module
