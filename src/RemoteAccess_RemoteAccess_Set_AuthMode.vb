' Returns the option list for Netsh RemoteAccess Set AuthMode: a required Type combo box with
' three modes, then Help. The list is flagged as the end of its branch, and the Set level stores
' it under its AuthMode entry.
Option Compare Text
Option Explicit On
Option Strict On

Module RemoteAccess_RemoteAccess_Set_AuthMode

    Public Function InitializeNetshRemoteAccessRemoteAccessSetAuthModeData() As Form1.MyListviewItemsStruct

        Const ITEMS_COUNT As Int32 = 2
        With InitializeNetshRemoteAccessRemoteAccessSetAuthModeData
            .Count = ITEMS_COUNT
            ' Count 2 sizes the array to slots 0 and 1, one per With block. ITEMS_COUNT must grow
            ' with any new block.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess Set AuthMode"

            Dim Index As Int32 = 0
            ' The With target Item(0) is taken before Index += 1 runs, so the counter reads 1 for
            ' the Help block. The literal .Index still has to match.
            With .Item(Index) : Index += 1
                .Index = 0
                .NameText = "Type"
                .Switch = "Type="
                .InputControlType = InputControlTypeEnum.ComboBox

                .QuoteIfSpace = True
                ' The combo is sized the same way as the item array: Count 3 gives slots 0 to 2.
                ' Each display name pairs with a lower-case Switch token; for example, NoDCC pairs
                ' with nodcc.
                With .ComboBoxItems
                    .Count = 3
                    ReDim .Item(.Count - 1)
                    With .Item(0) : .NameText = "Standard" : .Switch = "standard" : End With
                    With .Item(1) : .NameText = "NoDCC" : .Switch = "nodcc" : End With
                    With .Item(2) : .NameText = "Bypass" : .Switch = "bypass" : End With
                End With
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            ' Help stays last, with no input control.
            With .Item(Index) : Index += 1
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 8
            End With
        End With
    End Function
End Module
