' Returns the option list for Netsh RemoteAccess Add RegisteredServer: two optional text inputs,
' Domain and Server, followed by a Help entry, with the list flagged as the end of its branch. The
' Add level stores this result in the SubListviewItems of its RegisteredServer entry.
Option Compare Text
Option Explicit On
Option Strict On

Module RemoteAccess_RemoteAccess_Add_RegisteredServer

    Public Function InitializeNetshRemoteAccessRemoteAccessAddRegisteredServerData() As Form1.MyListviewItemsStruct

        Const ITEMS_COUNT As Int32 = 3
        With InitializeNetshRemoteAccessRemoteAccessAddRegisteredServerData
            .Count = ITEMS_COUNT
            ' Count is set first and the array is sized from it, giving slots 0 to 2. A fourth
            ' With block added without raising ITEMS_COUNT would index past the end and throw.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess Add RegisteredServer"

            Dim Index As Int32 = 0
            ' The With target is evaluated before Index += 1 runs, so this block fills Item(0) and
            ' leaves Index at 1. The literal .Index below has to be kept equal to that slot by
            ' hand.
            With .Item(Index) : Index += 1
                .Index = 0
                .NameText = "Domain"
                .Switch = "domain="
                .InputControlType = InputControlTypeEnum.TextBox
                ' Neither Domain nor Server is marked IsRequired, so both can be left empty.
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

            ' Help stays last and has no input control, only the /? switch and the help background
            ' colour.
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
