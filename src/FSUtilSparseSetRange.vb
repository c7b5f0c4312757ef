' Builds the leaf list of parameters for the sparse setrange command: a file name, a beginning
' offset and a length, all required text inputs, followed by a help entry.
' InitializeFSUtilSparseData stores the returned structure as the SubListviewItems of its SetRange
' entry, so this list is created whenever that parent list is built.
Option Compare Text
Option Explicit On
Option Strict On
Module FSUtilSparseSetRange    
    Public Function InitializeFSUtilSparseSetRangeData() As Form1.MyListviewItemsStruct
        'This function initializes the structure of FSUtil Sparse SetRange 
        Dim MyListviewItems As New Form1.MyListviewItemsStruct
        ' Count must stay one more than the ReDim upper bound below, since slots 0 to 3 are filled
        ' one by one; adding a parameter means raising both and renumbering Index and SyntaxID.
        MyListviewItems.Count = 4
        ReDim MyListviewItems.Item(3)
        MyListviewItems.ExtractDataOfSelectedItemOnly = False
        MyListviewItems.IsEndOfBranch = True
        ' -1 lies outside the slot range 0 to 3, so no item starts out selected.
        MyListviewItems.CurrentlySelectedItem = -1

        Dim ItemFileName As New Form1.MyListviewItemStruct
        ItemFileName.Index = 0
        ItemFileName.NameText = "FileName"
        ItemFileName.BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
        ItemFileName.InputControlType = 1
        ItemFileName.IsRequired = True
        ItemFileName.QuoteIfSpace = True
        ItemFileName.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ' SyntaxID runs 4, 5, 6, 7 down this list, one step past the 3 that the parent sparse list
        ' gives its entries.
        ItemFileName.SyntaxID = 4
        MyListviewItems.Item(0) = ItemFileName

        Dim ItemBeginningOffset As New Form1.MyListviewItemStruct
        ItemBeginningOffset.Index = 1
        ItemBeginningOffset.NameText = "BeginnigOffset"
        ItemBeginningOffset.InputControlType = 1
        ItemBeginningOffset.IsRequired = True
        ItemBeginningOffset.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ItemBeginningOffset.SyntaxID = 5
        MyListviewItems.Item(1) = ItemBeginningOffset

        Dim ItemLength As New Form1.MyListviewItemStruct
        ItemLength.Index = 2
        ItemLength.NameText = "Length"
        ItemLength.InputControlType = 1
        ItemLength.IsRequired = True
        ItemLength.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        ItemLength.SyntaxID = 6
        MyListviewItems.Item(2) = ItemLength

        Dim ItemHelp As New Form1.MyListviewItemStruct
        ItemHelp.Index = 3
        ItemHelp.NameText = "Help"
        ItemHelp.Switch = "/?"
        ItemHelp.ExecuteOnDBLClick = True
        ItemHelp.PermanentBgColor = globalHelpItemBackgroundColor_
        ItemHelp.IsHelpItem = True
        ItemHelp.SyntaxID = 7
        MyListviewItems.Item(3) = ItemHelp

        Return MyListviewItems
    End Function

End Module
