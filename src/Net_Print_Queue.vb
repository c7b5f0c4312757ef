' Builds the Net Print Queue field list. It has one required Computer\Share text field, quoted
' when it contains a space, and a help entry whose Switch holds the help command run on
' double-click. Every call returns a newly built structure.
Option Compare Text
Option Explicit On
Option Strict On

Module Net_Print_Queue
    Public Function InitializeNetPrintQueueData() As Form1.MyListviewItemsStruct
        With InitializeNetPrintQueueData
            .Count = 2
            ' Count 2 sizes the array to slots 0 and 1.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Net Print Queue"
            With .Item(0)
                .Index = 0
                .NameText = "Computer\Share"
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = enumSyntaxTypeID.NetPrintQu_4_SWITCH_TextBox
            End With
            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "help Print Queue"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = enumSyntaxTypeID.StandardHelpSwitch_1
            End With
        End With
    End Function
End Module
