' Builds the field list for the Net HelpMessage command: a required text entry for the message
' number and a help entry. Each entry is tagged with a background colour and a syntax ID. The
' function builds a new structure on every call and keeps no state.
Option Compare Text
Option Explicit On
Option Strict On

Module Net_HelpMessage
    Public Function InitializeNetHelpMessageData() As Form1.MyListviewItemsStruct
        With InitializeNetHelpMessageData
            .Count = 2
            ' Count is set first because ReDim sizes the array from it; Count 2 gives slots 0 and
            ' 1.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Net HelpMessage"
            With .Item(0)
                .Index = 0
                .NameText = "MessageNumber"
                .InputControlType = InputControlTypeEnum.TextBox
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = enumSyntaxTypeID.NetHelpMsg_1_SWITCH_TextBox
            End With
            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "help HelpMessage"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = enumSyntaxTypeID.StandardHelpSwitch_1
            End With
        End With
    End Function
End Module
