' Builds the top-level option list for the show-changes command as two alternative entries,
' Syntax1 and Syntax2, both with SyntaxID 3, each carrying a nested list in SubListviewItems. The
' second nested list is the one built by InitializeRepAdminShowChangesObjectData.
' ExtractDataOfSelectedItemOnly is True here, while that nested list sets it False and marks
' itself IsEndOfBranch.
Option Explicit On

Module RepAdmin_Show_Changes
    Public Function InitializeRepAdminShowChangesData() As Form1.MyListviewItemsStruct
        InitializeRepAdminShowChangesData = New Form1.MyListviewItemsStruct
        ' Allocates 26 slots (0 to 25); the ReDim Preserve at the end trims the array to the two
        ' entries actually filled.
        InitializeRepAdminShowChangesData.Item = New Form1.MyListviewItemStruct(25) {}
        InitializeRepAdminShowChangesData.ExtractDataOfSelectedItemOnly = True
        InitializeRepAdminShowChangesData.CurrentlySelectedItem = -1
        Dim myItem As Form1.MyListviewItemStruct = New Form1.MyListviewItemStruct
        Dim currentIndex As Integer = -1
        Dim CurrentSyntaxID As Integer
        'first syntax specific
        CurrentSyntaxID = 3
        myItem = Form1.InitializeMylisviewItemStruct
        currentIndex = currentIndex + 1
        myItem.Index = currentIndex
        myItem.NameText = "Syntax1"
        myItem.SubListviewItems = InitializeRepAdminShowChangesDirectoryPartData()
        myItem.SyntaxID = CurrentSyntaxID
        InitializeRepAdminShowChangesData.Item(myItem.Index) = myItem
        'second syntax specific
        myItem = Form1.InitializeMylisviewItemStruct
        currentIndex = currentIndex + 1
        myItem.Index = currentIndex
        myItem.NameText = "Syntax2"
        myItem.SubListviewItems = InitializeRepAdminShowChangesObjectData()
        myItem.SyntaxID = CurrentSyntaxID
        InitializeRepAdminShowChangesData.Item(myItem.Index) = myItem
        ' currentIndex ends at 1, so the array shrinks to two elements and Count becomes 2,
        ' keeping Count equal to the array length.
        ReDim Preserve InitializeRepAdminShowChangesData.Item(currentIndex)
        InitializeRepAdminShowChangesData.Count = currentIndex + 1
    End Function

End Module
