' Builds the parameter list for the Set LogParameters command. It has two combo boxes, dbchange
' and event, each offering two choices, plus Help. Neither combo box is marked required.
' Unassigned fields keep their default values, and SyntaxID runs 6 to 8.
Option Compare Text
Option Strict Off
Option Explicit On
Module WINS_Server_Set_LogParameters
    Public Function InitializeNetshWINSServerSetLogParametersData() As Form1.MyListviewItemsStruct
        With InitializeNetshWINSServerSetLogParametersData
            .Count = 3
            ' Count 3 gives upper bound 2, so the entries sit at indices 0 to 2.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False ' this subtree is not selective
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh WINS Server Set LogParameters"

            ' dbchange
            With .Item(0)
                .Index = 0
                .NameText = "DBChange" : .Switch = "dbchange="
                .InputControlType = InputControlTypeEnum.ComboBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' Here position 0 carries Switch "1" and position 1 carries "0", the reverse of
                ' the other combo lists. A choice's position is therefore not its switch value.
                ReDim .ComboBoxItems.Item(1)
                .ComboBoxItems.Count = 2
                .ComboBoxItems.Item(0).NameText = "Log Database changes to JET log files (Default)"
                .ComboBoxItems.Item(0).Switch = "1"
                .ComboBoxItems.Item(1).NameText = "Reset"
                .ComboBoxItems.Item(1).Switch = "0"

                .SyntaxID = 6
            End With

            ' event
            With .Item(1)
                .Index = 1
                .NameText = "Event" : .Switch = "event="
                .InputControlType = InputControlTypeEnum.ComboBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' The event list also puts "1" first. Unlike dbchange, its default label sits on
                ' the second choice, "0".
                ReDim .ComboBoxItems.Item(1)
                .ComboBoxItems.Count = 2
                .ComboBoxItems.Item(0).NameText = "Log detailed events to system event log"
                .ComboBoxItems.Item(0).Switch = "1"
                .ComboBoxItems.Item(1).NameText = "Reset (Default)"
                .ComboBoxItems.Item(1).Switch = "0"
                .SyntaxID = 7
            End With

            'Help
            With .Item(2)
                .Index = 2
                .NameText = "Help" : .Switch = "/?"
                ' Help runs on double-click and uses the help background colour.
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True

                .SyntaxID = 8
            End With
        End With
    End Function

End Module
