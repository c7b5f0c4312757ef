' Builds a two-row leaf list with a required "Host/DomainName" entry followed by an optional
' "Server" entry. Count 2 matches the array bounds 0 To 1.
Option Compare Text

Module NSLookup_LookupName
    Function InitializeNSLookupLookupNameData() As Form1.MyListviewItemsStruct
        Dim tmp As Form1.MyListviewItemsStruct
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
        hostDomainNameItem.SyntaxID = 3
        tmp.Item(0) = hostDomainNameItem

        Dim serverItem As Form1.MyListviewItemStruct
        ' Index 1 mirrors the slot that receives the row, tmp.Item(1), so both must change
        ' together if rows are reordered.
        serverItem.Index = 1
        serverItem.NameText = "Server"
        serverItem.InputControlType = 1
        serverItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ' The same pair of rows uses SyntaxIDs 3 and 4 here, but 2 and 3 in the quick-lookup list.
        serverItem.SyntaxID = 4
        tmp.Item(1) = serverItem
        Return tmp
    End Function
End Module
