' Builds a one-row leaf list holding a single "User" entry; Count 1 matches the one-slot array,
' and CurrentlySelectedItem -1 lies outside the only valid index, 0.
Option Compare Text

Module NSLookup_Finger
    Function InitializeNSLookupFingerData() As Form1.MyListviewItemsStruct
        Dim tmp As Form1.MyListviewItemsStruct
        tmp.Count = 1
        ReDim tmp.Item(0)
        tmp.ExtractDataOfSelectedItemOnly = False
        tmp.IsEndOfBranch = True
        tmp.CurrentlySelectedItem = -1

        Dim userItem As Form1.MyListviewItemStruct
        userItem.Index = 0
        userItem.NameText = "User"
        ' IsRequired is never set on this row, unlike the single "Name" rows of the LServer and
        ' Server lists.
        userItem.InputControlType = 1
        userItem.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        userItem.SyntaxID = 3
        tmp.Item(0) = userItem
        Return tmp
    End Function
End Module
