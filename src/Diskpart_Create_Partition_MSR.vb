' Builds the option list shown under the MSR entry of InitializeDiskpartCreatePartitionData: two
' value items, Size and Offset, in a MyListviewItemsStruct marked as the end of its branch. Each
' item is filled in one reused scratch structure and then stored by value into the array.
Option Compare Text
Option Explicit On
Option Strict On

Module Diskpart_Create_Partition_MSR
    Public Function InitializeDiskpartCreatePartitionMSRData() As Form1.MyListviewItemsStruct
        Dim myTmpListviewItems As Form1.MyListviewItemsStruct = Nothing
        Dim myTmpListviewItem As Form1.MyListviewItemStruct = Nothing

        ' Count is set before the ReDim because the array bound is computed from it. Count = 2
        ' gives Item(0) and Item(1), so Count always equals the array length.
        myTmpListviewItems.Count = 2
        ReDim myTmpListviewItems.Item(myTmpListviewItems.Count - 1)
        myTmpListviewItems.ExtractDataOfSelectedItemOnly = False
        myTmpListviewItems.IsEndOfBranch = True
        myTmpListviewItems.CurrentlySelectedItem = -1

        ' Resetting to default values keeps any field set for an earlier item from carrying over
        ' into this one.
        myTmpListviewItem = Nothing
        myTmpListviewItem.Index = 0
        myTmpListviewItem.NameText = "Size"
        myTmpListviewItem.Switch = "size="
        myTmpListviewItem.ConcatenateTextValueToPrevText = True
        myTmpListviewItem.InputControlType = 1
        myTmpListviewItem.QuoteIfSpace = True
        myTmpListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        myTmpListviewItem.SyntaxID = 6
        myTmpListviewItems.Item(0) = myTmpListviewItem

        myTmpListviewItem = Nothing
        myTmpListviewItem.Index = 1
        myTmpListviewItem.NameText = "Offset"
        myTmpListviewItem.Switch = "offset="
        myTmpListviewItem.ConcatenateTextValueToPrevText = True
        myTmpListviewItem.InputControlType = 1
        myTmpListviewItem.QuoteIfSpace = True
        myTmpListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        myTmpListviewItem.SyntaxID = 7
        myTmpListviewItems.Item(1) = myTmpListviewItem

        InitializeDiskpartCreatePartitionMSRData = myTmpListviewItems
    End Function

End Module
