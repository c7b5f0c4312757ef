' Builds the parameter list for the Restore command. It holds a required directory text box, with
' a folder browser attached, and a Help entry. Unassigned fields keep their default values, and
' SyntaxID runs 6 and 7 in position order.
Option Compare Text
Option Strict Off
Option Explicit On
Module WINS_Server_Initiate_Restore
    Public Function InitializeNetshWINSServerInitiateRestoreData() As Form1.MyListviewItemsStruct
        With InitializeNetshWINSServerInitiateRestoreData
            .Count = 2
            ' Count 2 gives upper bound 1, so the entries sit at indices 0 and 1.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False ' this subtree is not selective
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh WINS Server Initiate Restore"

            'Directory
            With .Item(0)
                .Index = 0
                .NameText = "Directory" : .Switch = "dir="
                .InputControlType = InputControlTypeEnum.TextBox
                ' The folder browser lets the user pick the directory instead of typing it.
                .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
                .QuoteIfSpace = True : .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With


            'Help
            With .Item(1)
                .Index = 1
                .NameText = "Help" : .Switch = "/?"
                ' Help is the only entry flagged to run on double-click.
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 7
            End With
        End With
    End Function

End Module
