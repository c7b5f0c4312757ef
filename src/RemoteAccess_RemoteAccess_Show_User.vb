' Builds the parameter list for showing remote-access users: a name text box, a mode combo box
' with two fixed choices and a help entry, ending the branch.
Option Explicit On
Option Strict On

Module RemoteAccess_RemoteAccess_Show_User

    Public Function InitializeNetshRemoteAccessRemoteAccessShowUserData() As Form1.MyListviewItemsStruct
        Dim Data As Form1.MyListviewItemsStruct
        Dim Index As Integer

        With Data
            .Count = 3
            ReDim .Item(2)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess Show User"

            Index = 0
            With Data.Item(Index)
                .Index = 0
                .NameText = "Name"
                .Switch = "name="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            Index = 1
            With Data.Item(Index)
                .Index = 1
                .NameText = "Mode"
                .Switch = "mode="
                ' A combo input draws from ComboBoxItems, whose Count and array are set together
                ' below: Count 2 and upper bound 1 give slots 0 and 1.
                .InputControlType = InputControlTypeEnum.ComboBox

                .QuoteIfSpace = True
                .ComboBoxItems.Count = 2
                ReDim .ComboBoxItems.Item(1)

                ' Each combo entry pairs the text in NameText with the token in Switch, so the
                ' first entry maps to permit and the second maps to report.
                .ComboBoxItems.Item(0).NameText = "Show Only Users Permitted to DailIn"
                .ComboBoxItems.Item(0).Switch = "permit"

                .ComboBoxItems.Item(1).NameText = "Show all Users"
                .ComboBoxItems.Item(1).Switch = "report"

                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            ' Help stays last, and its SyntaxID 9 follows the 7 and 8 of the two inputs.
            Index = 2
            With Data.Item(Index)
                .Index = 2
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 9
            End With
        End With

        InitializeNetshRemoteAccessRemoteAccessShowUserData = Data


    End Function

End Module
