Option Compare Text
Option Explicit On
Option Strict On

''' <summary>
''' Builds the two-item option list for a stripe volume, Size then Disks, by the same steps as the
''' RAID list, setting each item in a reused scratch structure and returning the filled list.
''' </summary>
Module Diskpart_Create_Volume_Stripe
    ''' <summary>
    ''' Returns the stripe volume options. This list is identical to the RAID list, so keep the two
    ''' in step when changing either.
    ''' </summary>
    Public Function InitializeDiskpartCreateVolumeStripeData() As Form1.MyListviewItemsStruct
        Dim myTmpListviewItems As Form1.MyListviewItemsStruct = Nothing
        Dim myTmpListviewItem As Form1.MyListviewItemStruct = Nothing

        myTmpListviewItems.Count = 2
        ' ReDim sizes Item from Count, giving slots 0 and 1, and each Index field below matches
        ' its slot.
        ReDim myTmpListviewItems.Item(myTmpListviewItems.Count - 1)
        myTmpListviewItems.ExtractDataOfSelectedItemOnly = False
        myTmpListviewItems.IsEndOfBranch = True
        ' -1 is outside indices 0 and 1, so no item begins selected.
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

        ' Resetting to Nothing clears every field first, so a field later set only on Size will
        ' not leak into Disks.
        myTmpListviewItem = Nothing
        myTmpListviewItem.Index = 1
        myTmpListviewItem.NameText = "Disks"
        myTmpListviewItem.Switch = "disk="
        myTmpListviewItem.ConcatenateTextValueToPrevText = True
        myTmpListviewItem.InputControlType = 1
        myTmpListviewItem.QuoteIfSpace = True
        ' Disks is the one required item in this list.
        myTmpListviewItem.IsRequired = True
        myTmpListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        myTmpListviewItem.SyntaxID = 7
        ' Item(1) receives a copy, so the returned list holds two independent entries.
        myTmpListviewItems.Item(1) = myTmpListviewItem

        InitializeDiskpartCreateVolumeStripeData = myTmpListviewItems
    End Function

End Module
