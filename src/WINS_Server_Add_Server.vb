' Builds a two-entry end-of-branch item set for Netsh WINS Server Add Server. It holds a required
' server= text entry, labelled for a name or IP and with QuoteIfSpace set, plus a /? help entry.
' Its shape matches the PGServer and PNGServer sets and differs in label, switch text and quoting.
Option Compare Text
Option Explicit On
Option Strict On

Module WINS_Server_Add_Server
    Public Function InitializeNetshWINSServerAddServerData() As Form1.MyListviewItemsStruct

        Const Count As Integer = 2

        Dim Data As New Form1.MyListviewItemsStruct

        With Data

            .Count = Count
            ReDim .Item(Count - 1)

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' -1 is below index 0, so no entry of the set starts out as the selected one.
            .CurrentlySelectedItem = -1

            .ParentName = "Netsh WINS Server Add Server"

            With .Item(0)
                .Index = 0
                .NameText = "ServerName/IP"
                .Switch = "server="
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .ConcatenateTextValueToPrevText = True
                .QuoteIfSpace = True
                .IsRequired = True
                .SyntaxID = 6
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 7
            End With

        End With

        Return Data

    End Function
End Module
