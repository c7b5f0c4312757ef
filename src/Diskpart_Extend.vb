' Returns a terminal option list with the Size and Disk value items. Each carries
' ConcatenateTextValueToPrevText and a Switch ending in '='. Neither item is required, and neither
' holds a sub-list.
Option Compare Text
Option Explicit On
Option Strict On

Module Diskpart_Extend
    Public Function InitializeDiskpartExtendData() As Form1.MyListviewItemsStruct
        Dim myTmpListviewItems As Form1.MyListviewItemsStruct = Nothing
        Dim myTmpListviewItem As Form1.MyListviewItemStruct = Nothing

        ' Count is assigned before the ReDim because the bound is computed from it: 2 - 1 = 1.
        myTmpListviewItems.Count = 2
        ReDim myTmpListviewItems.Item(myTmpListviewItems.Count - 1)
        myTmpListviewItems.ExtractDataOfSelectedItemOnly = False
        myTmpListviewItems.IsEndOfBranch = True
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

        ' The Size entry was already copied into Item(0), so clearing the scratch structure before
        ' reuse does not change it.
        myTmpListviewItem = Nothing
        myTmpListviewItem.Index = 1
        myTmpListviewItem.NameText = "Disk"
        myTmpListviewItem.Switch = "disk="
        myTmpListviewItem.ConcatenateTextValueToPrevText = True
        myTmpListviewItem.InputControlType = 1
        myTmpListviewItem.QuoteIfSpace = True
        myTmpListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        myTmpListviewItem.SyntaxID = 7
        myTmpListviewItems.Item(1) = myTmpListviewItem

        InitializeDiskpartExtendData = myTmpListviewItems
    End Function

End Module
