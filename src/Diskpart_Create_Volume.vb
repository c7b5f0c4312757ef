Option Compare Text
Option Explicit On
Option Strict On

Module Diskpart_Create_Volume
    'ExecuteOnDBLClick = True, if this listview item holds data which is by itself a major part
    '                    of the command line, like "clean" for example. Note in this case, the 
    '                    user can delete the command itself not just the switch or value.
    '                    This item is expected to contain a list of Subitems
    Public Function InitializeDiskpartCreateVolumeData() As Form1.MyListviewItemsStruct
        ' Builds the volume-type level. RAID and Stripe leave ExecuteOnDBLClick unset while Simple
        ' sets it. Only the RAID and Stripe option lists mark Disks as required.
        Dim myTmpListviewItems As Form1.MyListviewItemsStruct = Nothing

        ' Upper bound 2 must stay equal to Count - 1, and each Index must match its slot.
        ReDim myTmpListviewItems.Item(2)
        myTmpListviewItems.Count = 3
        myTmpListviewItems.ExtractDataOfSelectedItemOnly = True
        myTmpListviewItems.CurrentlySelectedItem = -1

        myTmpListviewItems.Item(0).NameText = "RAID"
        myTmpListviewItems.Item(0).Switch = "raid"
        myTmpListviewItems.Item(0).SyntaxID = 4
        myTmpListviewItems.Item(0).Index = 0
        myTmpListviewItems.Item(0).SubListviewItems = InitializeDiskpartCreateVolumeRAIDData()

        myTmpListviewItems.Item(1).NameText = "Simple"
        myTmpListviewItems.Item(1).Switch = "simple"
        myTmpListviewItems.Item(1).SyntaxID = 4
        myTmpListviewItems.Item(1).Index = 1
        myTmpListviewItems.Item(1).ExecuteOnDBLClick = True
        myTmpListviewItems.Item(1).SubListviewItems = InitializeDiskpartCreateVolumeSimpleData()

        myTmpListviewItems.Item(2).NameText = "Stripe"
        myTmpListviewItems.Item(2).Switch = "stripe"
        myTmpListviewItems.Item(2).SyntaxID = 4
        myTmpListviewItems.Item(2).Index = 2
        myTmpListviewItems.Item(2).SubListviewItems = InitializeDiskpartCreateVolumeStripeData()

        InitializeDiskpartCreateVolumeData = myTmpListviewItems
    End Function
End Module
