' Builds a one-item list, ending its branch, whose only entry is the required Disk value with the
' switch 'disk='. It matches Diskpart_RepairDisk field for field.
Option Compare Text
Option Explicit On
Option Strict On

Module Diskpart_Select_Disk
    Public Function InitializeDiskpartSelectDiskData() As Form1.MyListviewItemsStruct
        Dim myTmpListviewItems As Form1.MyListviewItemsStruct = Nothing
        Dim myTmpListviewItem As Form1.MyListviewItemStruct = Nothing

        ' The ReDim reads Count, so Count must be set first. Here 1 - 1 gives a bound of 0.
        myTmpListviewItems.Count = 1
        ReDim myTmpListviewItems.Item(myTmpListviewItems.Count - 1)
        myTmpListviewItems.ExtractDataOfSelectedItemOnly = False
        myTmpListviewItems.IsEndOfBranch = True
        myTmpListviewItems.CurrentlySelectedItem = -1

        ' Clearing the scratch structure gives the item default values for every field not set
        ' below.
        myTmpListviewItem = Nothing
        myTmpListviewItem.Index = 0
        myTmpListviewItem.NameText = "Disk"
        myTmpListviewItem.Switch = "disk="
        myTmpListviewItem.ConcatenateTextValueToPrevText = True
        myTmpListviewItem.InputControlType = 1
        myTmpListviewItem.QuoteIfSpace = True
        myTmpListviewItem.IsRequired = True
        myTmpListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        myTmpListviewItem.SyntaxID = 4
        myTmpListviewItems.Item(0) = myTmpListviewItem

        InitializeDiskpartSelectDiskData = myTmpListviewItems
    End Function

End Module
