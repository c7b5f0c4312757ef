' Builds the branch list for the sparse command with four subcommands, for querying and setting a
' flag or a range. Each entry carries the subcommand's switch and points, through
' SubListviewItems, to the leaf list that its own initializer returns, so calling this function
' also builds all four child lists.
Option Compare Text
Option Explicit On
Option Strict On
Module FSUtil_Sparse

    Public Function InitializeFSUtilSparseData() As Form1.MyListviewItemsStruct
        'This function initializes the structure of FSUtil Sparse 
        Dim MyListviewItems As New Form1.MyListviewItemsStruct
        ' The Item(n) assignments below rely on this ReDim having sized the array to slots 0 to 3,
        ' matching Count on the next line.
        ReDim MyListviewItems.Item(3)
        MyListviewItems.Count = 4
        ' Branch lists set ExtractDataOfSelectedItemOnly to True and leave IsEndOfBranch unset,
        ' the reverse of the leaf lists they point to.
        MyListviewItems.ExtractDataOfSelectedItemOnly = True
        MyListviewItems.CurrentlySelectedItem = -1
        MyListviewItems.Item(0).NameText = "QueryFlag"
        MyListviewItems.Item(0).Switch = "queryflag"
        MyListviewItems.Item(0).SyntaxID = 3
        MyListviewItems.Item(0).Index = 0
        MyListviewItems.Item(0).SubListviewItems = InitializeFSUtilSparseQueryFlagData()
        MyListviewItems.Item(1).NameText = "QueryRange"
        MyListviewItems.Item(1).Switch = "queryrange"
        MyListviewItems.Item(1).SyntaxID = 3
        MyListviewItems.Item(1).Index = 1
        MyListviewItems.Item(1).SubListviewItems = InitializeFSUtilSparseQueryRangeData()
        MyListviewItems.Item(2).NameText = "SetFlag"
        MyListviewItems.Item(2).Switch = "setflag"
        MyListviewItems.Item(2).SyntaxID = 3
        MyListviewItems.Item(2).Index = 2
        MyListviewItems.Item(2).SubListviewItems = InitializeFSUtilSparseSetFlagData()
        MyListviewItems.Item(3).NameText = "SetRange"
        MyListviewItems.Item(3).Switch = "setrange"
        MyListviewItems.Item(3).SyntaxID = 3
        MyListviewItems.Item(3).Index = 3
        MyListviewItems.Item(3).SubListviewItems = InitializeFSUtilSparseSetRangeData()

        Return MyListviewItems

    End Function

End Module
