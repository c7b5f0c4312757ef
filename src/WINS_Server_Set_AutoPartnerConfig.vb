' Builds the parameter list for the Set AutoPartnerConfig command. It has a state combo box,
' interval and time-to-live text boxes, and Help. None of these entries is marked required, so any
' subset may be filled in. Index follows position, and SyntaxID runs 6 to 9.
Option Compare Text
Option Strict Off
Option Explicit On
Module WINS_Server_Set_AutoPartnerConfig
    Public Function InitializeNetshWINSServerSetAutoPartnerConfigData() As Form1.MyListviewItemsStruct
        With InitializeNetshWINSServerSetAutoPartnerConfigData
            .Count = 4
            ' Count 4 gives upper bound 3, so the entries sit at indices 0 to 3.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False ' this subtree is not selective
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh WINS Server Set AutoPartnerConfig"

            ' state
            With .Item(0)
                .Index = 0
                .NameText = "State" : .Switch = "state="
                .InputControlType = InputControlTypeEnum.ComboBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' The two state choices map "Reset (Default)" to "0" and "Set" to "1".
                ReDim .ComboBoxItems.Item(1)
                .ComboBoxItems.Count = 2
                .ComboBoxItems.Item(0).NameText = "Reset (Default)"
                .ComboBoxItems.Item(0).Switch = "0"
                .ComboBoxItems.Item(1).NameText = "Set"
                .ComboBoxItems.Item(1).Switch = "1"
                .SyntaxID = 6
            End With

            'interval
            With .Item(1)
                .Index = 1
                .NameText = "Interval" : .Switch = "interval="
                ' Interval and TimeToLive are plain text boxes. Nothing in this builder restricts
                ' what is typed into them.
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            ' TimeToLive
            With .Item(2)
                .Index = 2
                ' The display name TimeToLive is paired with the shorter keyword ttl=, so the
                ' label and the Switch differ.
                .NameText = "TimeToLive" : .Switch = "ttl="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            'Help
            With .Item(3)
                .Index = 3
                .NameText = "Help" : .Switch = "/?"
                ' Help runs on double-click and uses the help background colour.
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 9
            End With
        End With
    End Function

End Module
