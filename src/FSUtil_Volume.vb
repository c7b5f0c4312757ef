' Builds the branch list for the volume command with two subcommands, dismount and diskfree, each
' linked through SubListviewItems to the leaf list built by its own initializer.
Option Compare Text
Option Explicit On
Option Strict On
Module FSUtil_Volume

    Public Function InitializeFSUtilVolumeData() As Form1.MyListviewItemsStruct
        'This function initializes the structure of FSUtil Volume 
        Dim MyListviewItems As New Form1.MyListviewItemsStruct
        ReDim MyListviewItems.Item(1)
        MyListviewItems.Count = 2
        MyListviewItems.ExtractDataOfSelectedItemOnly = True
        MyListviewItems.CurrentlySelectedItem = -1
        MyListviewItems.Item(0).NameText = "Dismount"
        MyListviewItems.Item(0).Switch = "dismount"
        MyListviewItems.Item(0).SyntaxID = 3
        MyListviewItems.Item(0).Index = 0
        MyListviewItems.Item(0).SubListviewItems = InitializeFSUtilVolumeDismountData()
        ' The display name DiskFreeSpace differs from its switch diskfree, and changing one does
        ' not change the other.
        MyListviewItems.Item(1).NameText = "DiskFreeSpace"
        MyListviewItems.Item(1).Switch = "diskfree"
        MyListviewItems.Item(1).SyntaxID = 3
        MyListviewItems.Item(1).Index = 1
        MyListviewItems.Item(1).SubListviewItems = InitializeFSUtilVolumeDiskFreeSpaceData()

        Return MyListviewItems
    End Function

End Module
