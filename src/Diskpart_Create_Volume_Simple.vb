' Supplies the Size and Disk value options for the Simple entry of
' InitializeDiskpartCreateVolumeData, as a two-item list marked as the end of its branch. It
' matches the Extend list item for item, including the Switch texts and SyntaxID 6 and 7.
Option Compare Text
Option Explicit On
Option Strict On

Module Diskpart_Create_Volume_Simple
    Public Function InitializeDiskpartCreateVolumeSimpleData() As Form1.MyListviewItemsStruct
        Dim myTmpListviewItems As Form1.MyListviewItemsStruct = Nothing
        Dim myTmpListviewItem As Form1.MyListviewItemStruct = Nothing

        myTmpListviewItems.Count = 2
        ReDim myTmpListviewItems.Item(myTmpListviewItems.Count - 1)
        ' Unlike its parent list in Diskpart_Create_Volume, which sets this flag True, this list
        ' leaves it False. No item here carries SubListviewItems.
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

        ' Each item starts from a cleared structure, so its flags come only from the lines that
        ' follow.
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

        InitializeDiskpartCreateVolumeSimpleData = myTmpListviewItems
    End Function
End Module
