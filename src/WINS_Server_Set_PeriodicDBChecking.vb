' Describes the netsh WINS server set periodicdbchecking command as a six-entry list-view
' structure returned through the function name. A required State combo comes first, then optional
' MaximumRecords, CheckAgainst, CheckEvery and Start fields, and a Help entry in the last slot.
' Option Compare Text makes string comparisons in this file ignore case.
Option Compare Text

Module WINS_Server_Set_PeriodicDBChecking
    Function InitializeNetshWINSServerSetPeriodicDBCheckingData() As Form1.MyListviewItemsStruct
        ' Six items fill indices 0 to 5. The Help item must stay at index 5, which is Count-1, and
        ' each .Index must equal its array slot.
        InitializeNetshWINSServerSetPeriodicDBCheckingData.Count = 6
        ReDim InitializeNetshWINSServerSetPeriodicDBCheckingData.Item(5)
        InitializeNetshWINSServerSetPeriodicDBCheckingData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshWINSServerSetPeriodicDBCheckingData.IsEndOfBranch = True
        InitializeNetshWINSServerSetPeriodicDBCheckingData.CurrentlySelectedItem = -1
        InitializeNetshWINSServerSetPeriodicDBCheckingData.ParentName = "Netsh WINS Server Set PeriodicDBChecking"


        With InitializeNetshWINSServerSetPeriodicDBCheckingData.Item(0)
            .Index = 0
            .NameText = "State"
            .Switch = "state="
            .InputControlType = InputControlTypeEnum.ComboBox
            .QuoteIfSpace = True
            ' Only State is marked required here; the other parameter items leave IsRequired at
            ' its default.
            .IsRequired = True
            ' The item's Switch ends in '=' and holds no value, while each combo entry holds the
            ' bare value '0' or '1'. The '(Default)' in the label is text only, and nothing here
            ' preselects that entry.
            With .ComboBoxItems
                .Count = 2
                ReDim .Item(1)
                .Item(0).NameText = "Disable"
                .Item(0).Switch = "0"

                .Item(1).NameText = "Enable (Default)"
                .Item(1).Switch = "1"
            End With
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .syntaxID = structures.synTaxIDenum.netsh_WINS_S_S_PeriodicDBChecking_state ''state
        End With

        With InitializeNetshWINSServerSetPeriodicDBCheckingData.Item(1)
            .Index = 1
            .NameText = "MaximumRecords"
            ' maxrec is a free-text value; nothing in this definition limits it to digits or to a
            ' range.
            .Switch = "maxrec="
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .syntaxID = structures.synTaxIDenum.netsh_WINS_S_S_PeriodicDBChecking_maxrec ''maxrec
        End With

        With InitializeNetshWINSServerSetPeriodicDBCheckingData.Item(2)
            .Index = 2
            .NameText = "CheckAgainst"
            .Switch = "checkagainst="
            .InputControlType = InputControlTypeEnum.ComboBox
            .QuoteIfSpace = True
            ' Here the default label sits on entry 0, whereas for State it sits on entry 1, so
            ' entry order carries no default meaning.
            With .ComboBoxItems
                .Count = 2
                ReDim .Item(1)
                .Item(0).NameText = "Owner server (Default)"
                .Item(0).Switch = "0"

                .Item(1).NameText = "Randomly selected server"
                .Item(1).Switch = "1"
            End With
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .syntaxID = structures.synTaxIDenum.netsh_WINS_S_S_PeriodicDBChecking_checkagainst ''checkagainst
        End With

        With InitializeNetshWINSServerSetPeriodicDBCheckingData.Item(3)
            .Index = 3
            .NameText = "CheckEvery"
            .Switch = "checkevery="
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .syntaxID = structures.synTaxIDenum.netsh_WINS_S_S_PeriodicDBChecking_checkevery ''checkevery
        End With

        ' Start, like CheckEvery, is a plain text box with no format or range set in this
        ' definition.
        With InitializeNetshWINSServerSetPeriodicDBCheckingData.Item(4)
            .Index = 4
            .NameText = "Start"
            .Switch = "start="
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .syntaxID = structures.synTaxIDenum.netsh_WINS_S_S_PeriodicDBChecking_start ''start
        End With
        'Help Item
        With InitializeNetshWINSServerSetPeriodicDBCheckingData.Item(5)
            ' The help entry sets no InputControlType, QuoteIfSpace or
            ' ConcatenateTextValueToPrevText. It is flagged IsHelpItem and ExecuteOnDBLClick
            ' instead, and uses its own help background colour.
            .Index = 5
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .syntaxID = structures.synTaxIDenum.netsh_WINS_S_S_PeriodicDBChecking_help
        End With


    End Function

End Module
