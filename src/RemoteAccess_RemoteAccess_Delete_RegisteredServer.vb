' Returns the option list for Netsh RemoteAccess Delete RegisteredServer: optional Domain and
' Server text inputs followed by Help, flagged as the end of its branch. The Delete level stores
' this result in the SubListviewItems of its RegisteredServer entry.
Option Compare Text
Option Explicit On
Option Strict On

Module RemoteAccess_RemoteAccess_Delete_RegisteredServer

    Public Function InitializeNetshRemoteAccessRemoteAccessDeleteRegisteredServerData() As Form1.MyListviewItemsStruct

        Const ITEMS_COUNT As Int32 = 3
        With InitializeNetshRemoteAccessRemoteAccessDeleteRegisteredServerData
            .Count = ITEMS_COUNT
            ' Count is set before the array is sized from it, giving slots 0 to 2 for the three
            ' With blocks. A new block needs ITEMS_COUNT raised first.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess Delete RegisteredServer"

            Dim Index As Int32 = 0
            ' The With target is fixed before Index += 1 executes, so this block writes Item(0)
            ' and the next block writes Item(1). The literal .Index values must agree.
            With .Item(Index) : Index += 1
                .Index = 0
                .NameText = "Domain"
                .Switch = "domain="
                .InputControlType = InputControlTypeEnum.TextBox
                ' Neither text input is marked IsRequired, so either can stay blank.
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With
            With .Item(Index) : Index += 1
                .Index = 1
                .NameText = "Server"
                .Switch = "server="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            ' Help takes the last slot and has no input control.
            With .Item(Index) : Index += 1
                .Index = 2
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 9
            End With
        End With
    End Function
End Module
