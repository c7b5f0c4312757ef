Option Compare Text
Module Net_Stop

    ''' <summary>
    ''' The list is built once, and the Static locals keep it and the entered service name between
    ''' calls.
    ''' </summary>
    Public Function InitializeNetStopData() As Form1.MyListviewItemsStruct

        Static DataHasBeenInitialized As Boolean = False
        Static ThisItemList As Form1.MyListviewItemsStruct

        'If the data has been initialized, then just return the pre-initialized array 
        'Remove this portion if you don't want to preserve data entered by the user
        If DataHasBeenInitialized = True Then Return ThisItemList

        '**************************************************************
        '                   S  T  O  P
        '**************************************************************
        With ThisItemList
            .Count = 2                  'add 1 for the Help menu item
            ' Count drives the ReDim; 2 covers the service item and Help.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Net Stop"

            With .Item(0)
                .NameText = "Service"
                .SyntaxID = 3
                .Index = 0
                .InputControlType = InputControlTypeEnum.TextBox
                ' Required here but not in Net Start, because net stop needs a service name while
                ' net start without one lists the running services.
                .IsRequired = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
            End With
            With .Item(1)
                .NameText = "Help"
                .SyntaxID = 2
                .Index = 1
                .Switch = "help Stop"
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
