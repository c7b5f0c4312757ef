' Builds the parameter list for showing remote-access tracing: a Component text field followed by
' a help entry, marked as the end of its branch.
Option Explicit On
Option Strict On

Module RemoteAccess_RemoteAccess_Show_Tracing


    Public Function InitializeNetshRemoteAccessRemoteAccessShowTracingData() As Form1.MyListviewItemsStruct
        Dim Data As Form1.MyListviewItemsStruct
        Dim Index As Integer

        With Data
            .Count = 2
            ' Count 2 matches ReDim .Item(1), which creates indices 0 and 1.
            ReDim .Item(1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess Show Tracing"

            Index = 0
            With Data.Item(Index)
                .Index = 0
                .NameText = "Component"
                ' The switch already contains its trailing "=", and the value flags below are the
                ' same ones used by the other text-box parameters in these lists.
                .Switch = "Component="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            Index = 1
            With Data.Item(Index)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 9
            End With
        End With

        InitializeNetshRemoteAccessRemoteAccessShowTracingData = Data

    End Function

End Module
