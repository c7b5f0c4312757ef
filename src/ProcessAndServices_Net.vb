' Builds the list for the net service entries: Continue, Pause, Start, Statistics and Stop. Each
' entry has a lowercase verb as its Switch and a sub-list from the matching Net_ builder. All five
' share one SyntaxID, and the parent extracts data of the selected item only.
Option Compare Text

Module ProcessAndServices_Net

    Public Function InitializeProcessAndServicesNetData() As Form1.MyListviewItemsStruct
        Dim processAndServices_Net As New Form1.MyListviewItemsStruct
        processAndServices_Net.Item = New Form1.MyListviewItemStruct(25) {}
        processAndServices_Net.ExtractDataOfSelectedItemOnly = True
        ' Unlike the At_ sub-lists, IsEndOfBranch is not assigned here, so it keeps the value a
        ' New MyListviewItemsStruct gives it.
        processAndServices_Net.CurrentlySelectedItem = -1

        Dim tmpListviewItem As New Form1.MyListviewItemStruct
        Dim itemIndex As Integer = -1
        ' Never incremented here, so every entry gets SyntaxID 2.
        Dim syntaxID As Integer = 2

        tmpListviewItem = Form1.InitializeMylisviewItemStruct()
        itemIndex += 1
        tmpListviewItem.Index = itemIndex
        tmpListviewItem.NameText = "Continue"
        tmpListviewItem.Switch = "continue"
        tmpListviewItem.SubListviewItems = Net_Continue.InitializeNetContinueData()
        tmpListviewItem.SyntaxID = syntaxID
        processAndServices_Net.Item(tmpListviewItem.Index) = tmpListviewItem

        tmpListviewItem = Form1.InitializeMylisviewItemStruct()
        itemIndex += 1
        tmpListviewItem.Index = itemIndex
        tmpListviewItem.NameText = "Pause"
        tmpListviewItem.Switch = "pause"
        tmpListviewItem.SubListviewItems = Net_Pause.InitializeNetPauseData()
        tmpListviewItem.SyntaxID = syntaxID
        processAndServices_Net.Item(tmpListviewItem.Index) = tmpListviewItem

        tmpListviewItem = Form1.InitializeMylisviewItemStruct()
        itemIndex += 1
        tmpListviewItem.Index = itemIndex
        tmpListviewItem.NameText = "Start"
        tmpListviewItem.Switch = "start"
        ' Only Start and Statistics set ExecuteOnDBLClick. Continue, Pause and Stop keep the value
        ' from Form1.InitializeMylisviewItemStruct.
        tmpListviewItem.ExecuteOnDBLClick = True
        tmpListviewItem.SubListviewItems = Net_Start.InitializeNetStartData()
        tmpListviewItem.SyntaxID = syntaxID
        processAndServices_Net.Item(tmpListviewItem.Index) = tmpListviewItem

        tmpListviewItem = Form1.InitializeMylisviewItemStruct()
        itemIndex += 1
        tmpListviewItem.Index = itemIndex
        tmpListviewItem.NameText = "Statistics"
        tmpListviewItem.Switch = "statistics"
        tmpListviewItem.ExecuteOnDBLClick = True
        tmpListviewItem.SubListviewItems = Net_Statistics.InitializeNetStatisticsData()
        tmpListviewItem.SyntaxID = syntaxID
        processAndServices_Net.Item(tmpListviewItem.Index) = tmpListviewItem

        tmpListviewItem = Form1.InitializeMylisviewItemStruct()
        itemIndex += 1
        tmpListviewItem.Index = itemIndex
        tmpListviewItem.NameText = "Stop"
        tmpListviewItem.Switch = "stop"
        tmpListviewItem.SubListviewItems = Net_Stop.InitializeNetStopData()
        tmpListviewItem.SyntaxID = syntaxID
        processAndServices_Net.Item(tmpListviewItem.Index) = tmpListviewItem

        ' itemIndex ends at 4, so the 26-slot array is trimmed to five elements and Count is 5,
        ' keeping Count equal to Item's length.
        ReDim Preserve processAndServices_Net.Item(itemIndex)
        processAndServices_Net.Count = itemIndex + 1

        Return processAndServices_Net
    End Function

End Module
