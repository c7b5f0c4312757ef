' Builds the end-of-branch item set for Netsh WINS Server Check Database from two two-way choice
' entries, all= and force=, followed by a help entry. None of the entries is required. Each choice
' stores a display text and a separate value string, and in both lists the default choice is
' listed second.
Option Compare Text
Option Explicit On
Option Strict On

Module WINS_Server_Check_Database
    Public Function InitializeNetshWINSServerCheckDatabaseData() As Form1.MyListviewItemsStruct

        Const Count As Integer = 3

        Dim Data As New Form1.MyListviewItemsStruct

        With Data

            .Count = Count
            ReDim .Item(Count - 1)

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            .ParentName = "Netsh WINS Server Check Database"

            With .Item(0)
                .Index = 0
                .NameText = "CheckReplicas"
                .Switch = "all="
                .InputControlType = InputControlTypeEnum.ComboBox
                .QuoteIfSpace = True
                ' Value order is the reverse of list order: 'All', the first choice, is paired
                ' with 1, and the default second choice with 0. List position cannot stand in for
                ' the value.
                .ComboBoxItems.Count = 2
                ReDim .ComboBoxItems.Item(1)
                .ComboBoxItems.Item(0).NameText = "All"
                .ComboBoxItems.Item(0).Switch = "1"
                .ComboBoxItems.Item(1).NameText = "With expired verification intervals (Default)"
                .ComboBoxItems.Item(1).Switch = "0"
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Force"
                .Switch = "force="
                .InputControlType = InputControlTypeEnum.ComboBox
                .QuoteIfSpace = True
                ' The layout matches the entry above, with Count 2 and bound 1. The first choice
                ' is paired with 1 and the default with 0.
                .ComboBoxItems.Count = 2
                ReDim .ComboBoxItems.Item(1)
                .ComboBoxItems.Item(0).NameText = "Overide"
                .ComboBoxItems.Item(0).Switch = "1"
                .ComboBoxItems.Item(1).NameText = "Otherwise (Default)"
                .ComboBoxItems.Item(1).Switch = "0"
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            ' Help comes last with SyntaxID 8, after the choice entries numbered 6 and 7.
            With .Item(2)
                .Index = 2
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 8
            End With

        End With

        Return Data

    End Function
End Module
