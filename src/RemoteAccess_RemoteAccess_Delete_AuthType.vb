' Returns the option list for Netsh RemoteAccess Delete AuthType: one required combo box that
' picks an authentication type, then a Help entry. The list is flagged as the end of its branch,
' and the Delete level stores it under its AuthType entry.
Option Compare Text
Option Explicit On
Option Strict On

Module RemoteAccess_RemoteAccess_Delete_AuthType

    Public Function InitializeNetshRemoteAccessRemoteAccessDeleteAuthTypeData() As Form1.MyListviewItemsStruct

        Const ITEMS_COUNT As Int32 = 2
        With InitializeNetshRemoteAccessRemoteAccessDeleteAuthTypeData
            .Count = ITEMS_COUNT
            ' Sizing the array from Count gives slots 0 to 1, one per With block below. Adding a
            ' block without raising ITEMS_COUNT would overrun the array.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess Delete AuthType"

            Dim Index As Int32 = 0
            ' The With target Item(0) is fixed before Index += 1 runs, so the counter moves to 1
            ' for the next block. The literal .Index must still match the slot.
            With .Item(Index) : Index += 1
                .Index = 0
                .NameText = "Type"
                .Switch = "Type="
                .InputControlType = InputControlTypeEnum.ComboBox
                .QuoteIfSpace = True
                ' The combo list is sized the same way as the item array: Count 6, ReDim to 5,
                ' slots 0 to 5. Each entry pairs a display name with a lower-case Switch token;
                ' for example, MSCHAPv2 pairs with mschapv2.
                With .ComboBoxItems
                    .Count = 6
                    ReDim .Item(.Count - 1)
                    With .Item(0) : .NameText = "PAP" : .Switch = "pap" : End With
                    With .Item(1) : .NameText = "SPAP" : .Switch = "spap" : End With
                    With .Item(2) : .NameText = "MD5CHAP" : .Switch = "md5chap" : End With
                    With .Item(3) : .NameText = "MSCHAP" : .Switch = "mschap" : End With
                    With .Item(4) : .NameText = "MSCHAPv2" : .Switch = "mschapv2" : End With
                    With .Item(5) : .NameText = "EAP" : .Switch = "eap" : End With
                End With
                ' Type is the only required value at this level.
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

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
