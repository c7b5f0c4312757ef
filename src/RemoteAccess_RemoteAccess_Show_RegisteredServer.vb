' Returns the option list for Netsh RemoteAccess Show RegisteredServer: optional Domain and Server
' text inputs, then Help, with the list flagged as the end of its branch. Each With block fills
' the next slot in order, and the literal .Index values mirror those slots.
Option Compare Text
Option Explicit On
Option Strict On

Module RemoteAccess_RemoteAccess_Show_RegisteredServer

    Public Function InitializeNetshRemoteAccessRemoteAccessShowRegisteredServerData() As Form1.MyListviewItemsStruct

        Const ITEMS_COUNT As Int32 = 3
        With InitializeNetshRemoteAccessRemoteAccessShowRegisteredServerData
            .Count = ITEMS_COUNT
            ' Count is set first and the array is sized from it, giving slots 0 to 2. A fourth
            ' block needs ITEMS_COUNT raised, or it would index past the end.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess Show RegisteredServer"

            Dim Index As Int32 = 0
            ' The With binds Item(0) before Index += 1 runs, so the following block lands on
            ' Item(1).
            With .Item(Index) : Index += 1
                .Index = 0
                .NameText = "Domain"
                .Switch = "domain="
                .InputControlType = InputControlTypeEnum.TextBox
                ' Neither Domain nor Server is marked IsRequired, so both may be left empty.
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

            ' Help stays last, with no input control.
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
