' Builds the top-level "Net Share" menu with four branch items: Show, Create, Modify and Delete.
' Each branch gets its own parameter list by calling the matching Initialize...Data function while
' this list is being built. ExtractDataOfSelectedItemOnly is True, so only the chosen branch is
' meant to supply data. CurrentlySelectedItem starts at -1, so nothing is chosen at first.
Option Compare Text
Module Net_Share

    '********************** THIS IS THE PARENT sub *****************
    Public Function InitializeNetShareData() As Form1.MyListviewItemsStruct

        ' Declared locally, so every call starts from an empty list and rebuilds all four child
        ' lists. The Net Start builder instead keeps its list in Static variables.
        Dim ThisItemList As Form1.MyListviewItemsStruct

        '**************************************************************
        '                   S  H  A  R  E
        '**************************************************************
        With ThisItemList
            ' ReDim .Item(3) creates indices 0 to 3, which is four slots, so Count is set to 4 by
            ' hand on the next line. The two values have to change together.
            ReDim .Item(3)
            .Count = 4
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1            'start off with nothing selected
            .ParentName = "Net Share"

            .Item(0).NameText = "Show"
            .Item(0).SyntaxID = 3
            .Item(0).Index = 0
            .Item(0).ExecuteOnDBLClick = True
            .Item(0).IsLeaf = True
            .Item(0).SubListviewItems = InitializeNetShareShowData()

            .Item(1).NameText = "Create"
            .Item(1).SyntaxID = 3
            .Item(1).Index = 1
            .Item(1).ExecuteOnDBLClick = True
            .Item(1).IsLeaf = True
            .Item(1).SubListviewItems = InitializeNetShareCreateData()

            .Item(2).NameText = "Modify"
            .Item(2).SyntaxID = 3
            .Item(2).Index = 2
            .Item(2).ExecuteOnDBLClick = True
            .Item(2).IsLeaf = True
            .Item(2).SubListviewItems = InitializeNetShareModifyData()

            .Item(3).NameText = "Delete"
            .Item(3).SyntaxID = 3
            .Item(3).Index = 3
            .Item(3).ExecuteOnDBLClick = True
            .Item(3).IsLeaf = True
            .Item(3).SubListviewItems = InitializeNetShareDeleteData()

        End With
        '**************************************************************
        '                   E  N  D
        '**************************************************************
        Return ThisItemList
        '**************************************************************
    End Function
End Module
