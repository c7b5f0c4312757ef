' Builds the parameter list for the Push command: a required server text box, a two-choice
' PropRequest combo box and a Help entry. Only the fields each entry needs are assigned, and all
' others keep their default values. Entries get literal SyntaxID numbers 6 to 8 and an Index equal
' to their position.
Option Compare Text
Option Strict Off
Option Explicit On
Module WINS_Server_Initiate_Push
    Public Function InitializeNetshWINSServerInitiatePushData() As Form1.MyListviewItemsStruct
        With InitializeNetshWINSServerInitiatePushData
            .Count = 3
            ' Three slots, indices 0 to 2, matching Count 3.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False ' this subtree is not selective
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh WINS Server Initiate Push"

            With .Item(0)
                .Index = 0
                .NameText = "ServerName/IP" : .Switch = "server="
                .InputControlType = InputControlTypeEnum.TextBox
                ' The server entry is the only one in this list marked as required.
                .QuoteIfSpace = True : .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With

            ' push prop request
            With .Item(1)
                .Index = 1
                .NameText = "PropRequest" : .Switch = "propreq="
                .InputControlType = InputControlTypeEnum.ComboBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' Two choices at indices 0 and 1, each pairing a label with the Switch string "0"
                ' or "1".
                ReDim .ComboBoxItems.Item(1)
                .ComboBoxItems.Count = 2
                .ComboBoxItems.Item(0).NameText = "Specified server only (Default)"
                .ComboBoxItems.Item(0).Switch = "0"
                .ComboBoxItems.Item(1).NameText = "Push trigger to all partners"
                .ComboBoxItems.Item(1).Switch = "1"
                .SyntaxID = 7
            End With


            'Help
            With .Item(2)
                .Index = 2
                .NameText = "Help" : .Switch = "/?"
                ' Help sets no input control type and runs on double-click.
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 8
            End With
        End With
    End Function

End Module
