Option Compare Text
Module Net_Statistics

    ''' <summary>
    ''' This uses the same build-once pattern as Net Start: the Static locals keep the list and the
    ''' user's choice for the rest of the run.
    ''' </summary>
    Public Function InitializeNetStatisticsData() As Form1.MyListviewItemsStruct

        Static DataHasBeenInitialized As Boolean = False
        Static ThisItemList As Form1.MyListviewItemsStruct

        'If the data has been initialized, then just return the pre-initialized array 
        'Remove this portion if you don't want to preserve data entered by the user
        If DataHasBeenInitialized = True Then Return ThisItemList

        '**************************************************************
        '                   S  T  A  T  I  S  T  I  C  S
        '**************************************************************
        With ThisItemList
            .Count = 2                  'add 1 for the Help menu item
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Net Statistics"

            With .Item(0)
                .NameText = "Service"
                .SyntaxID = 3
                .Index = 0

                ' This item has no Switch of its own and no text box, so its value comes only from
                ' the chosen entry: server or workstation.
                .InputControlType = InputControlTypeEnum.ComboBox
                .ComboBoxItems.Count = 2
                ' ComboBoxItems.Count must be set before this ReDim, which sizes the entries from
                ' it. A Count of 2 gives entries 0 and 1.
                ReDim .ComboBoxItems.Item(.ComboBoxItems.Count - 1)
                .ComboBoxItems.Item(0).NameText = "Server"
                .ComboBoxItems.Item(0).Switch = "server"
                .ComboBoxItems.Item(1).NameText = "Workstation"
                .ComboBoxItems.Item(1).Switch = "workstation"

                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            End With
            With .Item(1)
                .NameText = "Help"
                .SyntaxID = 2
                .Index = 1
                .Switch = "help Statistics"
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
