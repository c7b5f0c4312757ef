' Builds the Net Pause field list, which holds a required service-name text field and a help
' entry. The list is built only on the first call and kept in static locals, so later calls return
' the stored result without rebuilding it.
Option Compare Text
Option Explicit On
Option Strict On

Module Net_Pause
    Public Function InitializeNetPauseData() As Form1.MyListviewItemsStruct
        ' Static locals keep their values across calls and act as a per-function cache;
        ' IsInitialized is False only until the first build finishes.
        Static IsInitialized As Boolean = False
        Static NetPauseData As Form1.MyListviewItemsStruct
        If Not IsInitialized Then
            With InitializeNetPauseData
                .Count = 2
                ReDim .Item(.Count - 1)
                .ExtractDataOfSelectedItemOnly = False
                .IsEndOfBranch = True
                .CurrentlySelectedItem = -1
                .ParentName = "Net Pause"
                With .Item(0)
                    .Index = 0
                    .NameText = "Service"
                    .InputControlType = InputControlTypeEnum.TextBox
                    .IsRequired = True
                    .QuoteIfSpace = True
                    .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                    .SyntaxID = enumSyntaxTypeID.NetPause_1_SWITCH_TextBox
                End With
                With .Item(1)
                    .Index = 1
                    .NameText = "Help"
                    .Switch = "help Pause"
                    .ExecuteOnDBLClick = True
                    .PermanentBgColor = globalHelpItemBackgroundColor_
                    .IsHelpItem = True
                    .SyntaxID = enumSyntaxTypeID.StandardHelpSwitch_1
                End With
                IsInitialized = True
            End With
            ' The freshly built return value is stored here. On later calls the If block is
            ' skipped, so the result comes only from NetPauseData through the Return below.
            NetPauseData = InitializeNetPauseData
        End If
        Return NetPauseData
    End Function
End Module
