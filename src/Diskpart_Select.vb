' Builds the Diskpart select menu as three branches, Disk, Partition and Volume. Each branch holds
' the table returned by its own initializer function, so one call assembles the whole subtree.
Option Compare Text

Module Diskpart_Select

    Function InitializeDiskpartSelectData() As Form1.MyListviewItemsStruct

        With InitializeDiskpartSelectData
            ' Upper bound 2 gives slots 0 to 2, which are the three that Count records.
            ReDim .Item(2)
            .Count = 3
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1

            .Item(0).NameText = "Disk"
            .Item(0).SyntaxID = 3
            .Item(0).Index = 0
            .Item(0).SubListviewItems = InitializeDiskpartSelectDiskData()
            .Item(1).NameText = "Partition"
            .Item(1).SyntaxID = 3
            .Item(1).Index = 1
            .Item(1).SubListviewItems = InitializeDiskpartSelectPartitionData()
            .Item(2).NameText = "Volume"
            .Item(2).SyntaxID = 3
            .Item(2).Index = 2
            .Item(2).SubListviewItems = InitializeDiskpartSelectVolumeData()
        End With


    End Function



End Module
