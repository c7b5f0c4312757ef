' Builds the parameter list for the Set MigrateFlag command. It holds a required two-choice state
' combo box and Help, with SyntaxID 6 and 7.
Option Compare Text
Option Strict Off
Option Explicit On
Module WINS_Server_Set_MigrateFlag
    Public Function InitializeNetshWINSServerSetMigrateFlagData() As Form1.MyListviewItemsStruct
        With InitializeNetshWINSServerSetMigrateFlagData
            .Count = 2
            ' Count 2 gives upper bound 1, so the entries sit at indices 0 and 1.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False ' this subtree is not selective
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh WINS Server Set MigrateFlag"

            'State
            With .Item(0)
                .Index = 0
                .NameText = "State" : .Switch = "state="
                .InputControlType = InputControlTypeEnum.ComboBox
                .QuoteIfSpace = True : .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' The two state choices pair "0" with disabling and "1" with enabling. Neither
                ' choice is labelled as the default.
                ReDim .ComboBoxItems.Item(1)
                .ComboBoxItems.Count = 2
                .ComboBoxItems.Item(0).NameText = "Disable (Migrate off)"
                .ComboBoxItems.Item(0).Switch = "0"
                .ComboBoxItems.Item(1).NameText = "Enable (Migrate on)"
                .ComboBoxItems.Item(1).Switch = "1"
                .SyntaxID = 6
            End With


            'Help
            With .Item(1)
                .Index = 1
                .NameText = "Help" : .Switch = "/?"
                ' Help is the only double-click entry in this list.
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 7
            End With
        End With
    End Function

End Module
