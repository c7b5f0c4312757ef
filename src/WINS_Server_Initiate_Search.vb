' Builds the parameter list for the Search command. It has a required record-name text box, an
' optional end-character text box, a two-choice case combo box, an output file box with a save
' dialog, and Help. Unassigned fields keep their default values. Index follows position 0 to 4,
' and SyntaxID runs 7 to 11 in the same order.
Option Compare Text
Option Strict Off
Option Explicit On
Module WINS_Server_Initiate_Search
    Public Function InitializeNetshWINSServerInitiateSearchData() As Form1.MyListviewItemsStruct
        With InitializeNetshWINSServerInitiateSearchData
            .Count = 5
            ' Count 5 gives upper bound 4, which covers indices 0 to 4.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False ' this subtree is not selective
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh WINS Server Initiate Search"

            'RecordName
            With .Item(0)
                .Index = 0
                .NameText = "RecordName" : .Switch = "name="
                .InputControlType = InputControlTypeEnum.TextBox
                ' RecordName is the only entry in this list marked as required.
                .QuoteIfSpace = True : .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With


            'EndChar
            With .Item(1)
                .Index = 1
                .NameText = "EndChar" : .Switch = "endchar="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            'case
            With .Item(2)
                .Index = 2
                .NameText = "Case" : .Switch = "case="
                .InputControlType = InputControlTypeEnum.ComboBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' The case choices are "0" for ignoring case, labelled as the default, and "1" for
                ' using case.
                ReDim .ComboBoxItems.Item(1)
                .ComboBoxItems.Count = 2
                .ComboBoxItems.Item(0).NameText = "Ignore name case (Default)"
                .ComboBoxItems.Item(0).Switch = "0"
                .ComboBoxItems.Item(1).NameText = "Use name case"
                .ComboBoxItems.Item(1).Switch = "1"
                .SyntaxID = 9
            End With

            ' file
            With .Item(3)
                .Index = 3
                .NameText = "FileName" : .Switch = "file="
                .InputControlType = InputControlTypeEnum.TextBox
                ' A save dialog is used here because the file is chosen as a target to write, not
                ' one that must already exist.
                .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 10
            End With

            'Help
            With .Item(4)
                .Index = 4
                .NameText = "Help" : .Switch = "/?"
                ' Help sets no input control type and runs on double-click.
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 11
            End With
        End With
    End Function

End Module
