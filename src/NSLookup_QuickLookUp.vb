Option Compare Text

Module NSLookup_QuickLookUp
    Function InitializeNSLookupQuickLookUpData() As Form1.MyListviewItemsStruct
        Dim tmp As Form1.MyListviewItemsStruct
        ' Count 2 matches ReDim Item(0 To 1). Each entry's Index must equal its array slot.
        tmp.Count = 2
        ReDim tmp.Item(0 To 1)
        tmp.ExtractDataOfSelectedItemOnly = False
        tmp.IsEndOfBranch = True
        tmp.CurrentlySelectedItem = -1

        Dim ttmp As Form1.MyListviewItemStruct
        ttmp.Index = 0
        ttmp.NameText = "Host/DomainName"
        ttmp.InputControlType = 1
        ttmp.IsRequired = True
        ttmp.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ttmp.SyntaxID = 2
        tmp.Item(0) = ttmp

        ' Server is optional because IsRequired stays False. Its SyntaxID 3 is one after the
        ' host's 2.
        Dim tttmp As Form1.MyListviewItemStruct
        tttmp.Index = 1
        tttmp.NameText = "Server"
        tttmp.InputControlType = 1
        tttmp.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        tttmp.SyntaxID = 3
        tmp.Item(1) = tttmp

        Return tmp
    End Function
End Module
