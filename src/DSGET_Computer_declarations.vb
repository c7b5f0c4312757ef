' Sets up the DSGET computer chooser level in ADCommandsVirtualListviewTree_ as a two-entry list,
' Single and Multiple, then calls the routines that fill each entry's own option list. This level
' sets IsEndOfBranch to False and ExtractDataOfSelectedItemOnly to True, the reverse of the leaf
' lists beneath it.
Option Compare Text
Imports CommandXpress.Form1

Module DSGET_Computer_Declarations

    Function InitializeDSGETcomputer() As Form1.MyListviewItemsStruct
        With ADCommandsVirtualListviewTree_
            'Add SubListview Item n°1 :  "DSGET computer"

            .Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Count = 2
            .Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.ExtractDataOfSelectedItemOnly = True
            .Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.IsEndOfBranch = False
            .Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = -1
            .Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.ParentName = "DSGET Computer"
            ' This ReDim gives indices 0 and 1, matching Count 2, and must run before both
            ' Initialize calls. It has no Preserve, so it would erase what those calls wrote if it
            ' ran after them.
            ReDim .Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(1)
            .Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).NameText = "Single"
            .Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).Index = 0
            .Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).SyntaxID = 3
            InitializeDSGETComputerSingle()
            .Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(1).NameText = "Multiple"
            .Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(1).Index = 1
            .Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(1).SyntaxID = 3

            InitializeDSGETComputerMultiple()
        End With
    End Function
End Module
