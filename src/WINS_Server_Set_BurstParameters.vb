' Builds the parameter list for the Set BurstParameters command. It has a required state combo
' box, an optional value text box and Help. Unassigned fields keep their default values, and
' SyntaxID runs 6 to 8 in position order.
Option Compare Text
Option Strict Off
Option Explicit On
Module WINS_Server_Set_BurstParameters
    Public Function InitializeNetshWINSServerSetBurstParametersData() As Form1.MyListviewItemsStruct
        With InitializeNetshWINSServerSetBurstParametersData
            .Count = 3
            ' Count 3 gives upper bound 2, so the entries sit at indices 0 to 2.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False ' this subtree is not selective
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh WINS Server Set BurstParameters"

            ' state
            With .Item(0)
                .Index = 0
                .NameText = "State" : .Switch = "state="
                .InputControlType = InputControlTypeEnum.ComboBox
                ' State is required here, while the value entry that follows is not.
                .QuoteIfSpace = True : .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' The two choices pair "0" with reset or disable and "1" with set or enable.
                ReDim .ComboBoxItems.Item(1)
                .ComboBoxItems.Count = 2
                .ComboBoxItems.Item(0).NameText = "Reset or disable (Default)"
                .ComboBoxItems.Item(0).Switch = "0"
                .ComboBoxItems.Item(1).NameText = "Set or enable"
                .ComboBoxItems.Item(1).Switch = "1"
                .SyntaxID = 6
            End With

            ' value
            With .Item(1)
                .Index = 1
                .NameText = "Value" : .Switch = "value="
                ' Value is a free text box with no combo choices attached.
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            'Help
            With .Item(2)
                .Index = 2
                .NameText = "Help" : .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 8
            End With
        End With
    End Function

End Module
