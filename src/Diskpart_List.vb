Option Compare Text
Option Explicit On
Option Strict On

Module Diskpart_List
    'ExecuteOnDBLClick = True, if this listview item holds data which is by itself a major part
    '                    of the command line, like "clean" for example. Note in this case, the 
    '                    user can delete the command itself not just the switch or value.
    '                    This item is expected to contain a list of Subitems
    Public Function InitializeDiskpartListData() As Form1.MyListviewItemsStruct
        ' Builds the list level: Disk, Partition and Volume. Each is a leaf with ExecuteOnDBLClick
        ' set, so none carries an option list.
        Dim myTmpListviewItems As Form1.MyListviewItemsStruct = Nothing

        ' Item(2) and Count 3 must agree, and the upper bound must equal Count - 1.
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

        InitializeDiskpartListData = myTmpListviewItems
    End Function
End Module
