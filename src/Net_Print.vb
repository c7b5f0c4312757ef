' Builds the Net Print branch node. Its Job and Queue items each hold a sub-list built by calling
' InitializeNetPrintJobData and InitializeNetPrintQueueData, so both sub-lists are built whenever
' this node is built.
Option Compare Text
Option Explicit On
Option Strict On
Module Net_Print

    Public Function InitializeNetPrintData() As Form1.MyListviewItemsStruct
        With InitializeNetPrintData
            ' ReDim .Item(1) gives two slots, 0 and 1, which matches Count = 2.
            ReDim .Item(1)
            .Count = 2
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            .ParentName = "Net Print"

            .Item(0).NameText = "Job"
            .Item(0).SyntaxID = enumSyntaxTypeID.NetPrint_1_BRANCH
            .Item(0).Index = 0
            .Item(0).SubListviewItems = InitializeNetPrintJobData()

            .Item(1).NameText = "Queue"
            .Item(1).SyntaxID = enumSyntaxTypeID.NetPrint_2_BRANCH
            .Item(1).Index = 1
            .Item(1).SubListviewItems = InitializeNetPrintQueueData()

        End With
    End Function
End Module
