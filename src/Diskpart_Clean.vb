''' <summary>
''' Builds the one-entry option list for diskpart's clean step, holding a single optional "all"
''' flag.
''' </summary>
Module Diskpart_Clean
    Public Function InitializeDiskpartCleanData() As Form1.MyListviewItemsStruct
        Dim MyListview As New Form1.MyListviewItemsStruct

        With MyListview
            ' Count and the ReDim below must agree: Count = 1 yields only slot 0, which the All
            ' entry fills.
            .Count = 1 '<--- Number of items in listview
            ReDim .Item(.Count - 1) 'zero is the first array so - 1
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            'All
            Dim All As New Form1.MyListviewItemStruct
            With All
                .Index = 0
                .NameText = "All"
                .Switch = "all"
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 4
            End With
            .Item(0) = All
        End With

        Return MyListview
    End Function
End Module
