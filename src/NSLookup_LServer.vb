' Builds a one-row leaf list whose only entry, "Name", is flagged required; every field matches
' the Server list's builder.
Option Compare Text

Module NSLookup_LServer
    Function InitializeNSLookupLServerData() As Form1.MyListviewItemsStruct
        Dim tmp As Form1.MyListviewItemsStruct
        tmp.Count = 1
        ReDim tmp.Item(0)
        tmp.ExtractDataOfSelectedItemOnly = False
        tmp.IsEndOfBranch = True
        ' -1 lies outside the only valid index, 0, so no row of this list is marked as current.
        tmp.CurrentlySelectedItem = -1

        Dim nameItem As Form1.MyListviewItemStruct
        nameItem.Index = 0
        nameItem.NameText = "Name"
        nameItem.InputControlType = 1
        nameItem.IsRequired = True
        nameItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        nameItem.SyntaxID = 3
        tmp.Item(0) = nameItem

        Return tmp
    End Function
End Module
