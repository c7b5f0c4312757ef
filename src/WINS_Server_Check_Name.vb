' Builds the end-of-branch item set for Netsh WINS Server Check Name, where names and servers each
' get two alternative entries, a file and a list. Each of the four carries an ExclusiveList naming
' its partner's switch with '-' appended, and all four are flagged required. A checkbox entry and
' a help entry follow.
Option Compare Text
Option Explicit On
Option Strict On

Module WINS_Server_Check_Name
    Public Function InitializeNetshWINSServerCheckNameData() As Form1.MyListviewItemsStruct

        Const Count As Integer = 6

        Dim Data As New Form1.MyListviewItemsStruct

        With Data

            .Count = Count
            ReDim .Item(Count - 1)

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            .ParentName = "Netsh WINS Server Check Name"

            With .Item(0)
                .Index = 0
                .NameText = "NameFile"
                .Switch = "namefile="
                ' namefile and namelist point at each other through ExclusiveList. serverfile and
                ' serverlist, at Item(2) and Item(3), do the same.
                .ExclusiveList = "namelist=-"
                .InputControlType = InputControlTypeEnum.TextBox
                ' Only the two file entries set a BrowseDialogType, both OpenFileDialog. The list
                ' entries are plain text boxes.
                .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .ConcatenateTextValueToPrevText = True
                .QuoteIfSpace = True
                .IsRequired = True
                .SyntaxID = 6
            End With

            With .Item(1)
                .Index = 1
                .NameText = "NameList"
                .Switch = "namelist="
                .ExclusiveList = "namefile=-"
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .ConcatenateTextValueToPrevText = True
                .QuoteIfSpace = True
                .IsRequired = True
                .SyntaxID = 7
            End With

            With .Item(2)
                .Index = 2
                .NameText = "ServerFile"
                .Switch = "serverfile="
                .ExclusiveList = "serverlist=-"
                .InputControlType = InputControlTypeEnum.TextBox
                .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .ConcatenateTextValueToPrevText = True
                .QuoteIfSpace = True
                .IsRequired = True
                .SyntaxID = 8
            End With

            With .Item(3)
                .Index = 3
                .NameText = "ServerList"
                .Switch = "serverlist="
                .ExclusiveList = "serverfile=-"
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .ConcatenateTextValueToPrevText = True
                .QuoteIfSpace = True
                .IsRequired = True
                .SyntaxID = 9
            End With

            With .Item(4)
                .Index = 4
                .NameText = "IncludePartner"
                ' The checkbox switch already holds its value, y. Unlike the text entries, it sets
                ' neither ConcatenateTextValueToPrevText nor QuoteIfSpace and is not flagged
                ' required.
                .Switch = "Inclpartner=y"
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 10
            End With

            ' There are six entries in all, matching Const Count 6 and bound 5, and SyntaxID runs
            ' from 6 to 11.
            With .Item(5)
                .Index = 5
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 11
            End With

        End With

        Return Data

    End Function
End Module
