Option Compare Text
Option Explicit On
Option Strict On

Module Diskpart_Delete
    'ExecuteOnDBLClick = True, if this listview item holds data which is by itself a major part
    '                    of the command line, like "clean" for example. Note in this case, the 
    '                    user can delete the command itself not just the switch or value.
    '                    This item is expected to contain a list of Subitems
    Public Function InitializeDiskpartDeleteData() As Form1.MyListviewItemsStruct
        ' Builds the delete level. Disk and Partition open their Override lists. Volume has no
        ' option list and is marked IsLeaf instead.
        Dim myTmpListviewItems As Form1.MyListviewItemsStruct = Nothing

        ' Upper bound 2 must equal Count - 1.
        ReDim myTmpListviewItems.Item(2)
        myTmpListviewItems.Count = 3
        myTmpListviewItems.ExtractDataOfSelectedItemOnly = True
        myTmpListviewItems.CurrentlySelectedItem = -1

        myTmpListviewItems.Item(0).NameText = "Disk"
        myTmpListviewItems.Item(0).Switch = "disk"
        myTmpListviewItems.Item(0).SyntaxID = 3
        myTmpListviewItems.Item(0).Index = 0
        myTmpListviewItems.Item(0).ExecuteOnDBLClick = True
        myTmpListviewItems.Item(0).SubListviewItems = InitializeDiskpartDeleteDiskData()

        myTmpListviewItems.Item(1).NameText = "Partition"
        myTmpListviewItems.Item(1).Switch = "partition"
        myTmpListviewItems.Item(1).SyntaxID = 3
        myTmpListviewItems.Item(1).Index = 1
        myTmpListviewItems.Item(1).ExecuteOnDBLClick = True
        myTmpListviewItems.Item(1).SubListviewItems = InitializeDiskpartDeletePartitionData()

        myTmpListviewItems.Item(2).NameText = "Volume"
        myTmpListviewItems.Item(2).Switch = "volume"
        myTmpListviewItems.Item(2).SyntaxID = 3
        myTmpListviewItems.Item(2).Index = 2
        myTmpListviewItems.Item(2).ExecuteOnDBLClick = True
        ' In these lists an item sets either IsLeaf or SubListviewItems, never both.
        myTmpListviewItems.Item(2).IsLeaf = True

        InitializeDiskpartDeleteData = myTmpListviewItems
    End Function
End Module
