Option Compare Text

Module NSLookup_LookupName
    ''' <summary>
    ''' Same two entries as the quick lookup table, but with SyntaxIDs 3 and 4 instead of 2 and 3.
    ''' </summary>
    Function InitializeNSLookupLookupNameData() As Form1.MyListviewItemsStruct
        Dim tmp As Form1.MyListviewItemsStruct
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
        ttmp.SyntaxID = 3
        tmp.Item(0) = ttmp

        ' Server is optional here; IsRequired is left False.
        Dim tttmp As Form1.MyListviewItemStruct
        tttmp.Index = 1
        tttmp.NameText = "Server"
        tttmp.InputControlType = 1
        tttmp.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        tttmp.SyntaxID = 4
        tmp.Item(1) = tttmp
        Return tmp
    End Function
End Module
