' Builds a one-item terminal list whose sole entry, Disk, is required and takes a value after
' 'disk='. It is set up field for field like the list in Diskpart_Select_Disk.
Option Compare Text
Option Explicit On
Option Strict On

Module Diskpart_RepairDisk
    Public Function InitializeDiskpartRepairDiskData() As Form1.MyListviewItemsStruct
        Dim myTmpListviewItems As Form1.MyListviewItemsStruct = Nothing
        Dim myTmpListviewItem As Form1.MyListviewItemStruct = Nothing

        ' With Count = 1 the ReDim bound is 0, and the CurrentlySelectedItem of -1 below means
        ' nothing is chosen.
        myTmpListviewItems.Count = 1
        ReDim myTmpListviewItems.Item(myTmpListviewItems.Count - 1)
        myTmpListviewItems.ExtractDataOfSelectedItemOnly = False
        myTmpListviewItems.IsEndOfBranch = True
        myTmpListviewItems.CurrentlySelectedItem = -1

        myTmpListviewItem = Nothing
        myTmpListviewItem.Index = 0
        myTmpListviewItem.NameText = "Disk"
        myTmpListviewItem.Switch = "disk="
        myTmpListviewItem.ConcatenateTextValueToPrevText = True
        myTmpListviewItem.InputControlType = 1
        myTmpListviewItem.QuoteIfSpace = True
        ' Disk is marked mandatory, and it is the only option in the list.
        myTmpListviewItem.IsRequired = True
        myTmpListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        myTmpListviewItem.SyntaxID = 4
        myTmpListviewItems.Item(0) = myTmpListviewItem

        InitializeDiskpartRepairDiskData = myTmpListviewItems
    End Function

End Module
