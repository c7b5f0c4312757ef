Option Compare Text
Option Explicit On
Option Strict On

Module Diskpart_Create
    'ExecuteOnDBLClick = True, if this listview item holds data which is by itself a major part
    '                    of the command line, like "clean" for example. Note in this case, the 
    '                    user can delete the command itself not just the switch or value.
    '                    This item is expected to contain a list of Subitems
    Public Function InitializeDiskpartCreateData() As Form1.MyListviewItemsStruct
        ' Top of the create branch, offering partition or volume. Each item fills SubListviewItems
        ' from the next level's function, so one call here builds the whole create tree.
        Dim myTmpListviewItems As Form1.MyListviewItemsStruct = Nothing

        ' Upper bound 1 must equal Count - 1.
        ReDim myTmpListviewItems.Item(1)
        myTmpListviewItems.Count = 2
        myTmpListviewItems.ExtractDataOfSelectedItemOnly = True
        myTmpListviewItems.CurrentlySelectedItem = -1

        myTmpListviewItems.Item(0).NameText = "Partition"
        myTmpListviewItems.Item(0).Switch = "partition"
        myTmpListviewItems.Item(0).SyntaxID = 3
        myTmpListviewItems.Item(0).Index = 0
        myTmpListviewItems.Item(0).SubListviewItems = InitializeDiskpartCreatePartitionData()

        myTmpListviewItems.Item(1).NameText = "Volume"
        myTmpListviewItems.Item(1).Switch = "volume"
        myTmpListviewItems.Item(1).SyntaxID = 3
        myTmpListviewItems.Item(1).Index = 1
        myTmpListviewItems.Item(1).SubListviewItems = InitializeDiskpartCreateVolumeData()

        InitializeDiskpartCreateData = myTmpListviewItems
    End Function

End Module
