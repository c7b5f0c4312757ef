' Gives the Disk entry of InitializeDiskpartDeleteData a single Override option, in a one-item
' list that ends the branch. Diskpart_Delete_Partition builds the identical list for the Partition
' entry.
Option Compare Text
Option Explicit On
Option Strict On

Module Diskpart_Delete_Disk
    Public Function InitializeDiskpartDeleteDiskData() As Form1.MyListviewItemsStruct
        Dim myTmpListviewItems As Form1.MyListviewItemsStruct = Nothing
        Dim myTmpListviewItem As Form1.MyListviewItemStruct = Nothing

        ' With Count = 1 the ReDim bound is 0, so only Item(0) exists.
        myTmpListviewItems.Count = 1
        ReDim myTmpListviewItems.Item(myTmpListviewItems.Count - 1)
        myTmpListviewItems.ExtractDataOfSelectedItemOnly = False
        myTmpListviewItems.IsEndOfBranch = True
        myTmpListviewItems.CurrentlySelectedItem = -1

        myTmpListviewItem = Nothing
        myTmpListviewItem.Index = 0
        myTmpListviewItem.NameText = "Override"
        myTmpListviewItem.Switch = "override"
        ' Override's Switch has no '='. Unlike the value items, it sets no concatenate or quote
        ' flags.
        myTmpListviewItem.InputControlType = 2
        myTmpListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        myTmpListviewItem.SyntaxID = 4
        myTmpListviewItems.Item(0) = myTmpListviewItem

        InitializeDiskpartDeleteDiskData = myTmpListviewItems
    End Function

End Module
