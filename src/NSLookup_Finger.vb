Option Compare Text

Module NSLookup_Finger
    ''' <summary>
    ''' Single User entry. IsRequired is left False, unlike the other one-entry nslookup tables.
    ''' </summary>
    Function InitializeNSLookupFingerData() As Form1.MyListviewItemsStruct
        Dim tmp As Form1.MyListviewItemsStruct
        tmp.Count = 1
        ReDim tmp.Item(0)
        tmp.ExtractDataOfSelectedItemOnly = False
        tmp.IsEndOfBranch = True
        tmp.CurrentlySelectedItem = -1

        Dim ttmp As Form1.MyListviewItemStruct
        ttmp.Index = 0
        ttmp.NameText = "User"
        ttmp.InputControlType = 1
        ttmp.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ttmp.SyntaxID = 3
        tmp.Item(0) = ttmp
        Return tmp
    End Function
End Module
