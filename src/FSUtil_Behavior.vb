' Builds the FSUtil behavior menu with two branches, query and set. Each branch carries a switch
' word and the child table from its own initializer.
Option Compare Text

Module FSUtil_Behavior

    Function InitializeFSUtilBehaviorData() As Form1.MyListviewItemsStruct

        With InitializeFSUtilBehaviorData
            ReDim .Item(1)
            .Count = 2
            ' This is True in every branching table shown and False in each leaf table.
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            .Item(0).NameText = "Query"
            .Item(0).Switch = "query"
            .Item(0).SyntaxID = 3
            .Item(0).Index = 0
            .Item(0).SubListviewItems = InitializeFSUtilBehaviorQueryData()
            .Item(1).NameText = "Set"
            .Item(1).Switch = "set"
            .Item(1).SyntaxID = 3
            .Item(1).Index = 1
            .Item(1).SubListviewItems = InitializeFSUtilBehaviorSetData()

        End With

    End Function


End Module
