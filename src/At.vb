' Builds the top-level list for the scheduling entries. It has three child entries, and each one
' carries a sub-list produced by the At_Add, At_Delete or At_Show builder. All three entries share
' one SyntaxID, and the parent is flagged to extract data of the selected item only.
Option Compare Text

Module At

    Public Function InitializeAtData() As Form1.MyListviewItemsStruct
        Dim at As New Form1.MyListviewItemsStruct
        ' Starts with 26 slots (indices 0 to 25). Adding a 27th entry would throw
        ' IndexOutOfRangeException before the trim below.
        at.Item = New Form1.MyListviewItemStruct(25) {}
        at.ExtractDataOfSelectedItemOnly = True
        at.CurrentlySelectedItem = -1

        Dim tmpListviewItem As New Form1.MyListviewItemStruct
        Dim itemIndex As Integer = -1
        ' Unlike in the sub-lists, this value is never incremented, so all three entries get
        ' SyntaxID 2.
        Dim syntaxID As Integer = 2

        tmpListviewItem = Form1.InitializeMylisviewItemStruct()
        itemIndex += 1
        tmpListviewItem.Index = itemIndex
        tmpListviewItem.NameText = "AddSchedule"
        tmpListviewItem.ExecuteOnDBLClick = True
        tmpListviewItem.SubListviewItems = At_Add.InitializeAtAddData()
        tmpListviewItem.SyntaxID = syntaxID
        at.Item(tmpListviewItem.Index) = tmpListviewItem

        tmpListviewItem = Form1.InitializeMylisviewItemStruct()
        itemIndex += 1
        tmpListviewItem.Index = itemIndex
        tmpListviewItem.NameText = "DeleteSchedule"
        tmpListviewItem.ExecuteOnDBLClick = True
        tmpListviewItem.SubListviewItems = At_Delete.InitializeAtDeleteData()
        tmpListviewItem.SyntaxID = syntaxID
        at.Item(tmpListviewItem.Index) = tmpListviewItem

        tmpListviewItem = Form1.InitializeMylisviewItemStruct()
        itemIndex += 1
        tmpListviewItem.Index = itemIndex
        tmpListviewItem.NameText = "ShowSchedules"
        tmpListviewItem.ExecuteOnDBLClick = True
        tmpListviewItem.SubListviewItems = At_Show.InitializeAtShowData()
        tmpListviewItem.SyntaxID = syntaxID
        at.Item(tmpListviewItem.Index) = tmpListviewItem

        ' Trims the array to the filled entries. itemIndex ends at 2, so Item keeps three elements
        ' and Count becomes 3, matching Item's length.
        ReDim Preserve at.Item(itemIndex)
        at.Count = itemIndex + 1

        Return at
    End Function

End Module
