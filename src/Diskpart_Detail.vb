Option Compare Text
Option Explicit On
Option Strict On

Module Diskpart_Detail
    'ExecuteOnDBLClick = True, if this listview item holds data which is by itself a major part
    '                    of the command line, like "clean" for example. Note in this case, the 
    '                    user can delete the command itself not just the switch or value.
    '                    This item is expected to contain a list of Subitems
    Public Function InitializeDiskpartDetailData() As Form1.MyListviewItemsStruct
        ' Builds the detail level. None of the three targets has an option list, so each sets
        ' IsLeaf and none sets SubListviewItems.
        Dim myTmpListviewItems As Form1.MyListviewItemsStruct = Nothing

        ' Upper bound 2 must equal Count - 1. The list level builds the same three entries with
        ' the same settings.
        ReDim myTmpListviewItems.Item(2)
        myTmpListviewItems.Count = 3
        myTmpListviewItems.ExtractDataOfSelectedItemOnly = True
        myTmpListviewItems.CurrentlySelectedItem = -1

        myTmpListviewItems.Item(0).NameText = "Disk"
        myTmpListviewItems.Item(0).Switch = "disk"
        myTmpListviewItems.Item(0).SyntaxID = 3
        myTmpListviewItems.Item(0).Index = 0
        myTmpListviewItems.Item(0).ExecuteOnDBLClick = True
        myTmpListviewItems.Item(0).IsLeaf = True

        myTmpListviewItems.Item(1).NameText = "Partition"
        myTmpListviewItems.Item(1).Switch = "partition"
        myTmpListviewItems.Item(1).SyntaxID = 3
        myTmpListviewItems.Item(1).Index = 1
        myTmpListviewItems.Item(1).ExecuteOnDBLClick = True
        myTmpListviewItems.Item(1).IsLeaf = True

        myTmpListviewItems.Item(2).NameText = "Volume"
        myTmpListviewItems.Item(2).Switch = "volume"
        myTmpListviewItems.Item(2).SyntaxID = 3
        myTmpListviewItems.Item(2).Index = 2
        myTmpListviewItems.Item(2).ExecuteOnDBLClick = True
        myTmpListviewItems.Item(2).IsLeaf = True

        InitializeDiskpartDetailData = myTmpListviewItems
    End Function

End Module
