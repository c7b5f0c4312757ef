' Builds the one-item option list, a single Override switch, for the Partition entry of
' InitializeDiskpartDeleteData. It is field for field the same list that Diskpart_Delete_Disk
' returns for the Disk entry.
Option Compare Text
Option Explicit On
Option Strict On

Module Diskpart_Delete_Partition
    Public Function InitializeDiskpartDeletePartitionData() As Form1.MyListviewItemsStruct
        Dim myTmpListviewItems As Form1.MyListviewItemsStruct = Nothing
        Dim myTmpListviewItem As Form1.MyListviewItemStruct = Nothing

        myTmpListviewItems.Count = 1
        ReDim myTmpListviewItems.Item(myTmpListviewItems.Count - 1)
        myTmpListviewItems.ExtractDataOfSelectedItemOnly = False
        myTmpListviewItems.IsEndOfBranch = True
        ' -1 marks that nothing is selected, since the only valid index is 0.
        myTmpListviewItems.CurrentlySelectedItem = -1

        myTmpListviewItem = Nothing
        myTmpListviewItem.Index = 0
        myTmpListviewItem.NameText = "Override"
        myTmpListviewItem.Switch = "override"
        ' InputControlType 2 is paired here with a switch that has no '=' and no concatenate flag.
        myTmpListviewItem.InputControlType = 2
        myTmpListviewItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        myTmpListviewItem.SyntaxID = 4
        myTmpListviewItems.Item(0) = myTmpListviewItem

        InitializeDiskpartDeletePartitionData = myTmpListviewItems
    End Function

End Module
