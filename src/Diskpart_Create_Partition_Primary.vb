' Builds the three value options, Size, Offset and ID, offered under the Primary entry of
' InitializeDiskpartCreatePartitionData, as a terminal list with nothing selected. Size and Offset
' are set exactly as in the MSR list, so the two lists match in Index and SyntaxID. ID adds a
' third entry with SyntaxID 8.
Option Compare Text
Option Explicit On
Option Strict On

Module Diskpart_Create_Partition_Primary
    Public Function InitializeDiskpartCreatePartitionPrimaryData() As Form1.MyListviewItemsStruct
        Dim myTmpListviewItems As Form1.MyListviewItemsStruct = Nothing
        Dim myTmpListviewItem As Form1.MyListviewItemStruct = Nothing

        ' The ReDim reads Count, so 3 items give upper bound 2 and Item(0) to Item(2) exist.
        myTmpListviewItems.Count = 3
        ReDim myTmpListviewItems.Item(myTmpListviewItems.Count - 1)
        myTmpListviewItems.ExtractDataOfSelectedItemOnly = False
        myTmpListviewItems.IsEndOfBranch = True
        ' -1 lies below every valid index from 0 to 2, so the list starts with no item selected.
        myTmpListviewItems.CurrentlySelectedItem = -1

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

        ' The scratch structure is reused, and assigning it into Item(1) already copied the Offset
        ' values. Clearing it now starts ID from defaults and leaves that entry untouched.
        myTmpListviewItem = Nothing
        myTmpListviewItem.Index = 2
        myTmpListviewItem.NameText = "ID"
        myTmpListviewItem.Switch = "id="
        myTmpListviewItem.ConcatenateTextValueToPrevText = True
        myTmpListviewItem.InputControlType = 1
        myTmpListviewItem.QuoteIfSpace = True
        myTmpListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        myTmpListviewItem.SyntaxID = 8
        myTmpListviewItems.Item(2) = myTmpListviewItem

        InitializeDiskpartCreatePartitionPrimaryData = myTmpListviewItems
    End Function

End Module
