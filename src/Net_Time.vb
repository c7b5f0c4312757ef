' Builds the "Net Time" branch list with two choices, Synchronize and NTP, each filled by its own
' builder. Only the selected one is meant to supply data. Unlike the Net Share branches, neither
' item sets IsLeaf.
Option Compare Text
Module Net_Time

    Public Function InitializeNetTimeData() As Form1.MyListviewItemsStruct

        With InitializeNetTimeData
            ReDim .Item(1)
            .Count = 2
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1                     'start off with nothing selected
            .ParentName = "Net Time"

            .Item(0).NameText = "Synchronize"
            .Item(0).SyntaxID = 3
            .Item(0).Index = 0
            .Item(0).ExecuteOnDBLClick = True
            .Item(0).SubListviewItems = InitializeNetTimeSynchronizeData()

            .Item(1).NameText = "NTP"
            .Item(1).SyntaxID = 3
            .Item(1).Index = 1
            .Item(1).ExecuteOnDBLClick = True
            .Item(1).SubListviewItems = InitializeNetTimeNTPData()

        End With

    End Function
End Module
