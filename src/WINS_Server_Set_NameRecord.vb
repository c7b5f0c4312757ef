' Builds the parameter list for the Set NameRecord command. It has four optional text boxes,
' renew, extinction, extinction timeout and verification, followed by Help. None is marked
' required, and none has combo choices or a browse dialog. Unassigned fields keep their default
' values, Index follows position and SyntaxID runs 6 to 10.
Option Compare Text
Option Strict Off
Option Explicit On
Module WINS_Server_Set_NameRecord
    Public Function InitializeNetshWINSServerSetNameRecordData() As Form1.MyListviewItemsStruct
        With InitializeNetshWINSServerSetNameRecordData
            .Count = 5
            ' Count 5 gives upper bound 4, so the entries sit at indices 0 to 4.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False ' this subtree is not selective
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh WINS Server Set NameRecord"

            'Renew
            With .Item(0)
                .Index = 0
                .NameText = "Renew" : .Switch = "renew="
                .InputControlType = InputControlTypeEnum.TextBox
                ' QuoteIfSpace is set on each text entry, and IsRequired is left at its default.
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With

            'Extinction
            With .Item(1)
                .Index = 1
                .NameText = "Extinction" : .Switch = "extinction="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            'ExtictionTimeout
            With .Item(2)
                .Index = 2
                ' The display name ExtictionTimeout is paired with the keyword extimeout=, so the
                ' label and the Switch differ.
                .NameText = "ExtictionTimeout" : .Switch = "extimeout="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            ' verification
            With .Item(3)
                .Index = 3
                .NameText = "Verification" : .Switch = "verification="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With


            'Help
            With .Item(4)
                ' Help is the last entry, at index 4, and it runs on double-click.
                .Index = 4
                .NameText = "Help" : .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 10
            End With
        End With
    End Function

End Module
