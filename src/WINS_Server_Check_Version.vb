' Builds the end-of-branch item set for Netsh WINS Server Check Version from three entries. They
' are a required server= text entry, an optional file= text entry with a browse dialog, and a help
' entry. Count 3 bounds the array at Item(2).
Option Compare Text
Option Explicit On
Option Strict On

Module WINS_Server_Check_Version
    Public Function InitializeNetshWINSServerCheckVersionData() As Form1.MyListviewItemsStruct

        Const Count As Integer = 3

        Dim Data As New Form1.MyListviewItemsStruct

        With Data

            .Count = Count
            ReDim .Item(Count - 1)

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            .ParentName = "Netsh WINS Server Check Version"

            With .Item(0)
                .Index = 0
                .NameText = "ServerIP"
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
                .NameText = "FileName"
                .Switch = "file="
                .InputControlType = InputControlTypeEnum.TextBox
                ' This entry uses FolderBrowserDialog, whereas the file entries of the Check Name
                ' set use OpenFileDialog.
                .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            ' The help entry takes SyntaxID 8, after the input entries numbered 6 and 7, and sets
            ' no InputControlType.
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
