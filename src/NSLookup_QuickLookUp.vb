' Builds a two-row leaf list with the same labels, flags and colours as the lookup-name list. Only
' the SyntaxIDs differ: 2 for the required host row and 3 for the optional server row.
Option Compare Text

Module NSLookup_QuickLookUp
    Function InitializeNSLookupQuickLookUpData() As Form1.MyListviewItemsStruct
        Dim tmp As Form1.MyListviewItemsStruct
        ' Count 2 equals the number of slots created by ReDim 0 To 1.
        tmp.Count = 2
        ReDim tmp.Item(0 To 1)
        tmp.ExtractDataOfSelectedItemOnly = False
        tmp.IsEndOfBranch = True
        tmp.CurrentlySelectedItem = -1

        Dim hostDomainNameItem As Form1.MyListviewItemStruct
        hostDomainNameItem.Index = 0
        hostDomainNameItem.NameText = "Host/DomainName"
        hostDomainNameItem.InputControlType = 1
        hostDomainNameItem.IsRequired = True
        hostDomainNameItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        hostDomainNameItem.SyntaxID = 2
        tmp.Item(0) = hostDomainNameItem

        Dim serverItem As Form1.MyListviewItemStruct
        ' Index 1 matches the slot tmp.Item(1) that receives this row.
        serverItem.Index = 1
        serverItem.NameText = "Server"
        serverItem.InputControlType = 1
        serverItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        serverItem.SyntaxID = 3
        tmp.Item(1) = serverItem

        Return tmp
    End Function
End Module
