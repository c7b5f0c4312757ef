Option Compare Text
Module Net_Start

    ''' <summary>
    ''' Builds the Net Start option list on the first call only. The Static locals live for the
    ''' whole run, so later calls return the stored list with whatever the user entered.
    ''' </summary>
    Public Function InitializeNetStartData() As Form1.MyListviewItemsStruct

        Static DataHasBeenInitialized As Boolean = False
        Static ThisItemList As Form1.MyListviewItemsStruct

        'If the data has been initialized, then just return the pre-initialized array 
        'Remove this portion if you don't want to preserve data entered by the user
        If DataHasBeenInitialized = True Then Return ThisItemList

        '**************************************************************
        '                   S  T  A  R  T
        '**************************************************************
        With ThisItemList
            .Count = 2                  'add 1 for the Help menu item
            ' Item is sized from Count, so Count must match the number of With .Item(n) blocks. A
            ' Count of 2 gives slots 0 and 1.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Net Start"

            With .Item(0)
                .NameText = "Service"
                .SyntaxID = 3
                .Index = 0
                ' Service names can contain spaces, hence QuoteIfSpace.
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
            End With
            With .Item(1)
                .NameText = "Help"
                .SyntaxID = 2
                .Index = 1
                .Switch = "help Start"
                .ExecuteOnDBLClick = True
                .IsHelpItem = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            End With

        End With
        '**************************************************************
        '                   E  N  D
        '**************************************************************
        DataHasBeenInitialized = True
        Return ThisItemList
        '**************************************************************
    End Function
End Module
