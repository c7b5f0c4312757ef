' Builds the parameter list for netsh routing IP DHCPRelay show interfacebinding: two optional
' text entries, "index=" and "rr=", followed by a help entry with switch "/?". Neither parameter
' is marked required, and both set QuoteIfSpace and ConcatenateTextValueToPrevText. The list is
' flagged IsEndOfBranch, and none of its entries has a child list.
Option Compare Text
Option Strict On
Module Routing_IP_DHCPRelay_Show_InterfaceBinding
    Public Function InitializeNetshRoutingIPDHCPRelayShowInterfaceBindingData() As Form1.MyListviewItemsStruct


        Dim lvItems As New Form1.MyListviewItemsStruct
        lvItems.Count = 3
        ' Item(2) gives three slots, indexes 0 to 2, matching Count 3 and the three Index values
        ' assigned below.
        ReDim lvItems.Item(2)
        lvItems.ExtractDataOfSelectedItemOnly = False
        lvItems.IsEndOfBranch = True
        lvItems.CurrentlySelectedItem = -1
        lvItems.ParentName = "Netsh routing IP DHCPRelay Show InterfaceBinding"
        Dim lvi As Form1.MyListviewItemStruct
        lvi = New Form1.MyListviewItemStruct

        lvi.Index = 0
        lvi.NameText = "Index"
        lvi.Switch = "index="
        lvi.InputControlType = 1
        lvi.QuoteIfSpace = True
        lvi.ConcatenateTextValueToPrevText = True
        lvi.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        lvi.SyntaxID = 7
        lvItems.Item(0) = lvi


        ' lvi is renewed before each entry so no field from the previous entry carries over.
        lvi = New Form1.MyListviewItemStruct
        lvi.Index = 1
        lvi.NameText = "RefreshRate"
        lvi.Switch = "rr="
        lvi.InputControlType = 1
        lvi.QuoteIfSpace = True
        lvi.ConcatenateTextValueToPrevText = True
        lvi.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ' SyntaxID rises by one per entry in order: 7 for Index, 8 for RefreshRate, 9 for Help.
        lvi.SyntaxID = 8
        lvItems.Item(1) = lvi

        '************************************************************************
        '**                                                                    **
        '**        Help Listview Item                                          **
        '**                                                                    **
        '************************************************************************
        lvi = New Form1.MyListviewItemStruct
        lvi.Index = 2
        lvi.NameText = "Help"
        lvi.Switch = "/?"
        lvi.ExecuteOnDBLClick = True
        lvi.PermanentBgColor = globalHelpItemBackgroundColor_
        lvi.IsHelpItem = True
        lvi.SyntaxID = 9

        lvItems.Item(2) = lvi

        Return lvItems
    End Function
End Module
