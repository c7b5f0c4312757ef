' Returns the item set for the helper level under "Netsh", with two entries whose switch texts are
' "Add Helper" and "Delete helper". Each entry nests the set built by its matching child function,
' so one call builds the whole subtree.
Option Compare Text
Module NetshHelper
    Public Function InitializeNetshHelperData() As Form1.MyListviewItemsStruct
        'Initialize main listview
        With InitializeNetshHelperData
            ' Upper bound 1 gives two slots, matching Count = 2.
            ReDim .Item(1)
            .Count = 2
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh"

            With .Item(0)
                .NameText = "Add"
                .Switch = "Add Helper"
                .SyntaxID = 3
                .Index = 0

                .SubListviewItems = NetshHelperAdd.InitializeNetshHelperAddData
            End With

            With .Item(1)
                .NameText = "Delete"
                .Switch = "Delete helper"
                .SyntaxID = 3
                .Index = 1

                .SubListviewItems = NetshHelperDelete.InitializeNetshHelperDeleteData
            End With

        End With
    End Function
End Module
