' Builds the parameter list for the Set BackupPath command. It holds a required directory box with
' a folder browser, a two-choice shutdown combo box and Help. Unassigned fields keep their default
' values, and SyntaxID runs 6 to 8 in position order.
Option Compare Text
Option Strict Off
Option Explicit On
Module WINS_Server_Set_BackupPath
    Public Function InitializeNetshWINSServerSetBackupPathData() As Form1.MyListviewItemsStruct
        With InitializeNetshWINSServerSetBackupPathData
            .Count = 3
            ' Count 3 gives upper bound 2, so the entries sit at indices 0 to 2.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False ' this subtree is not selective
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh WINS Server Set BackupPath"

            'Directory
            With .Item(0)
                .Index = 0
                .NameText = "Directory" : .Switch = "dir="
                .InputControlType = InputControlTypeEnum.TextBox
                ' The folder browser fills the directory value from a chosen folder.
                .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
                .QuoteIfSpace = True : .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_

                .SyntaxID = 6
            End With

            ' Shutdown
            With .Item(1)
                .Index = 1
                .NameText = "Shutdown" : .Switch = "shutdown="
                .InputControlType = InputControlTypeEnum.ComboBox

                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' The shutdown choices pair "0" with disable, labelled as the default, and "1"
                ' with enable.
                ReDim .ComboBoxItems.Item(1)
                .ComboBoxItems.Count = 2
                .ComboBoxItems.Item(0).NameText = "Disable WINS backup during shutdown (Default)"
                .ComboBoxItems.Item(0).Switch = "0"
                .ComboBoxItems.Item(1).NameText = "Enable WINS backup during shutdown"
                .ComboBoxItems.Item(1).Switch = "1"

                .SyntaxID = 7
            End With


            'Help
            With .Item(2)
                .Index = 2
                .NameText = "Help" : .Switch = "/?"
                ' Help is the only double-click entry in this list.
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True

                .SyntaxID = 8
            End With
        End With
    End Function

End Module
