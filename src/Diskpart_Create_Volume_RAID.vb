Option Compare Text
Option Explicit On
Option Strict On

''' <summary>
''' Builds the fixed two-item option list for a RAID volume, Size then Disks, by filling each item
''' in one reused scratch structure and copying it into its array slot before the list is returned.
''' </summary>
Module Diskpart_Create_Volume_RAID
    ''' <summary>
    ''' Returns the RAID volume options. Disks is required and Size is not.
    ''' </summary>
    Public Function InitializeDiskpartCreateVolumeRAIDData() As Form1.MyListviewItemsStruct
        Dim myTmpListviewItems As Form1.MyListviewItemsStruct = Nothing
        Dim myTmpListviewItem As Form1.MyListviewItemStruct = Nothing

        ' Count 2 gives Item(0 To 1).
        myTmpListviewItems.Count = 2
        ' Count must equal the number of Item slots filled below, so adding an option means
        ' raising Count and assigning Item(2).
        ReDim myTmpListviewItems.Item(myTmpListviewItems.Count - 1)
        myTmpListviewItems.ExtractDataOfSelectedItemOnly = False
        myTmpListviewItems.IsEndOfBranch = True
        ' -1 lies outside the valid indices 0 and 1, so the list starts with nothing selected.
        myTmpListviewItems.CurrentlySelectedItem = -1

        ' Assigning Nothing resets every field of the scratch structure to its default, so only
        ' the fields set below apply to this item.
        myTmpListviewItem = Nothing
        myTmpListviewItem.Index = 0
        myTmpListviewItem.NameText = "Size"
        myTmpListviewItem.Switch = "size="
        myTmpListviewItem.ConcatenateTextValueToPrevText = True
        myTmpListviewItem.InputControlType = 1
        myTmpListviewItem.QuoteIfSpace = True
        myTmpListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        myTmpListviewItem.SyntaxID = 6
        ' The structure is copied into the slot, so reusing the scratch variable afterwards leaves
        ' Item(0) unchanged.
        myTmpListviewItems.Item(0) = myTmpListviewItem

        myTmpListviewItem = Nothing
        myTmpListviewItem.Index = 1
        myTmpListviewItem.NameText = "Disks"
        myTmpListviewItem.Switch = "disk="
        myTmpListviewItem.ConcatenateTextValueToPrevText = True
        myTmpListviewItem.InputControlType = 1
        myTmpListviewItem.QuoteIfSpace = True
        ' Only Disks is required here, matching the Stripe list. The Simple list leaves its Disk
        ' item optional.
        myTmpListviewItem.IsRequired = True
        myTmpListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        myTmpListviewItem.SyntaxID = 7
        myTmpListviewItems.Item(1) = myTmpListviewItem

        InitializeDiskpartCreateVolumeRAIDData = myTmpListviewItems
    End Function

End Module
