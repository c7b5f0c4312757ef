' Builds the end-of-branch item set for Netsh WINS Server Delete Name. It holds three text
' entries, for a registered name, an end character and a scope, each ending its switch in '=',
' plus a help entry. The name and end-character entries are both required, unlike the Add Name
' set, where EndChar is optional.
Option Compare Text
Option Explicit On
Option Strict On

Module WINS_Server_Delete_Name
    Public Function InitializeNetshWINSServerDeleteNameData() As Form1.MyListviewItemsStruct

        ' Const 4 feeds both Count and ReDim .Item(3), which keeps slots 0 to 3 and Count in step.
        Const Count As Integer = 4

        Dim Data As New Form1.MyListviewItemsStruct

        With Data

            .Count = Count
            ReDim .Item(Count - 1)

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            .ParentName = "Netsh WINS Server Delete Name"

            With .Item(0)
                .Index = 0
                .NameText = "RegisteredName"
                .Switch = "name="
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .ConcatenateTextValueToPrevText = True
                .QuoteIfSpace = True
                .IsRequired = True
                .SyntaxID = 6
            End With

            With .Item(1)
                .Index = 1
                .NameText = "EndChar"
                .Switch = "endchar="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            ' ScopeName is the only optional input entry. It still sets QuoteIfSpace and
            ' ConcatenateTextValueToPrevText like the required ones.
            With .Item(2)
                .Index = 2
                .NameText = "ScopeName"
                .Switch = "scope="
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .ConcatenateTextValueToPrevText = True
                .QuoteIfSpace = True
                .SyntaxID = 8
            End With

            ' The help entry takes SyntaxID 9, after the input entries numbered 6 to 8.
            With .Item(3)
                .Index = 3
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 9
            End With

        End With

        Return Data

    End Function
End Module
