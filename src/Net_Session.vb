' Builds the Net Session field list: an optional computer name text field, a Delete check box and
' a help entry. Unlike the Net Name and Net LocalGroup lists, Delete has no Add partner and so
' sets no ExclusiveList.
Option Compare Text
Option Explicit On
Option Strict On

Module Net_Session
    Public Function InitializeNetSessionData() As Form1.MyListviewItemsStruct
        With InitializeNetSessionData
            .Count = 3
            ' Count 3 sizes the array to slots 0 to 2, and each Index below repeats its slot
            ' number.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Net Session"
            With .Item(0)
                .Index = 0
                .NameText = "ComputerName"
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = enumSyntaxTypeID.NetSession_1_SWITCH_TextBox
            End With
            With .Item(1)
                .Index = 1
                .NameText = "Delete"
                .Switch = "/delete"
                .InputControlType = InputControlTypeEnum.CheckBox
                ' Delete sits in colour group 2, which separates it from the text field in group
                ' 1.
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = enumSyntaxTypeID.NetSession_2_SWITCH_Checkbox
            End With
            With .Item(2)
                .Index = 2
                .NameText = "Help"
                .Switch = "help Session"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = enumSyntaxTypeID.StandardHelpSwitch_1
            End With
        End With
    End Function
End Module
