Option Compare Text
Option Explicit On
Option Strict On

Module Diskpart_Create_Partition
    'ExecuteOnDBLClick = True, if this listview item holds data which is by itself a major part
    '                    of the command line, like "clean" for example. Note in this case, the 
    '                    user can delete the command itself not just the switch or value.
    '                    This item is expected to contain a list of Subitems
    Public Function InitializeDiskpartCreatePartitionData() As Form1.MyListviewItemsStruct
        ' Builds the partition-type level. Each of the five types carries its own option list,
        ' which the call on its last line builds.
        Dim myTmpListviewItems As Form1.MyListviewItemsStruct = Nothing

        ' ReDim Item(4) and Count = 5 are kept in step by hand. The upper bound must always equal
        ' Count - 1.
        ReDim myTmpListviewItems.Item(4)
        myTmpListviewItems.Count = 5
        ' Only the chosen type's data is taken, so the five entries act as alternatives.
        myTmpListviewItems.ExtractDataOfSelectedItemOnly = True
        ' -1 lies outside the valid range 0 to 4, so it marks that no type is picked yet.
        myTmpListviewItems.CurrentlySelectedItem = -1

        ' Items are filled in place. No reset is needed, since the ReDim starts each slot at its
        ' defaults.
        myTmpListviewItems.Item(0).NameText = "EFI"
        myTmpListviewItems.Item(0).Switch = "efi"
        myTmpListviewItems.Item(0).SyntaxID = 4
        myTmpListviewItems.Item(0).Index = 0
        myTmpListviewItems.Item(0).ExecuteOnDBLClick = True
        myTmpListviewItems.Item(0).SubListviewItems = InitializeDiskpartCreatePartitionEFIData()

        myTmpListviewItems.Item(1).NameText = "Extended"
        myTmpListviewItems.Item(1).Switch = "extended"
        myTmpListviewItems.Item(1).SyntaxID = 4
        myTmpListviewItems.Item(1).Index = 1
        myTmpListviewItems.Item(1).ExecuteOnDBLClick = True
        myTmpListviewItems.Item(1).SubListviewItems = InitializeDiskpartCreatePartitionExtendedData()

        myTmpListviewItems.Item(2).NameText = "Logical"
        myTmpListviewItems.Item(2).Switch = "logical"
        myTmpListviewItems.Item(2).SyntaxID = 4
        myTmpListviewItems.Item(2).Index = 2
        myTmpListviewItems.Item(2).ExecuteOnDBLClick = True
        myTmpListviewItems.Item(2).SubListviewItems = InitializeDiskpartCreatePartitionLogicalData()

        myTmpListviewItems.Item(3).NameText = "MSR"
        myTmpListviewItems.Item(3).Switch = "msr"
        myTmpListviewItems.Item(3).SyntaxID = 4
        myTmpListviewItems.Item(3).Index = 3
        myTmpListviewItems.Item(3).ExecuteOnDBLClick = True
        myTmpListviewItems.Item(3).SubListviewItems = InitializeDiskpartCreatePartitionMSRData()

        myTmpListviewItems.Item(4).NameText = "Primary"
        myTmpListviewItems.Item(4).Switch = "primary"
        myTmpListviewItems.Item(4).SyntaxID = 4
        myTmpListviewItems.Item(4).Index = 4
        myTmpListviewItems.Item(4).ExecuteOnDBLClick = True
        myTmpListviewItems.Item(4).SubListviewItems = InitializeDiskpartCreatePartitionPrimaryData()

        InitializeDiskpartCreatePartitionData = myTmpListviewItems
    End Function
End Module
