' Returns the option list for Netsh RemoteAccess Set User: a required Name text input, two
' required combo boxes (DialIn and CallBackPolicy), an optional CallBackNumber text input, and
' Help. The list is flagged as the end of its branch, and the Set level stores it under its User
' entry. Items fill slots 0 to 4 in the order written, with SyntaxID running from 7 to 11 in that
' same order.
Option Compare Text
Option Explicit On
Option Strict On

Module RemoteAccess_RemoteAccess_Set_User

    Public Function InitializeNetshRemoteAccessRemoteAccessSetUserData() As Form1.MyListviewItemsStruct

        Const ITEMS_COUNT As Int32 = 5
        With InitializeNetshRemoteAccessRemoteAccessSetUserData
            .Count = ITEMS_COUNT
            ' Count 5 sizes the array to slots 0 to 4, one for each of the five With blocks below.
            ' Adding a block means raising ITEMS_COUNT first, or the extra With would index past
            ' the end.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess Set User"

            Dim Index As Int32 = 0
            ' The With target is evaluated before Index += 1 executes, so this block writes
            ' Item(0) and each later block writes the next slot. The literal .Index values have to
            ' be kept equal to those slots by hand.
            With .Item(Index) : Index += 1
                .Index = 0
                .NameText = "Name"
                .Switch = "name="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(Index) : Index += 1
                .Index = 1
                .NameText = "DialIn"
                .Switch = "dialin="
                .InputControlType = InputControlTypeEnum.ComboBox

                .QuoteIfSpace = True
                ' Three choices are sized by Count 3, giving slots 0 to 2. Each display name pairs
                ' with a lower-case Switch token; for example, Policy pairs with policy.
                With .ComboBoxItems
                    .Count = 3
                    ReDim .Item(.Count - 1)
                    With .Item(0) : .NameText = "Permit" : .Switch = "permit" : End With
                    With .Item(1) : .NameText = "Deny" : .Switch = "deny" : End With
                    With .Item(2) : .NameText = "Policy" : .Switch = "policy" : End With
                End With
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            With .Item(Index) : Index += 1
                .Index = 2
                .NameText = "CallBackPolicy"
                .Switch = "cbpolicy="
                .InputControlType = InputControlTypeEnum.ComboBox

                .QuoteIfSpace = True
                ' IsRequired is set before the combo list here, unlike in DialIn. The order does
                ' not matter, because each line sets a separate field of the same item.
                .IsRequired = True
                ' The list is built the same way as in DialIn: three slots, each pairing a display
                ' name with a lower-case Switch token, such as Caller with caller.
                With .ComboBoxItems
                    .Count = 3
                    ReDim .Item(.Count - 1)
                    With .Item(0) : .NameText = "None" : .Switch = "none" : End With
                    With .Item(1) : .NameText = "Caller" : .Switch = "caller" : End With
                    With .Item(2) : .NameText = "Admin" : .Switch = "admin" : End With
                End With
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With

            ' CallBackNumber is the only non-Help item here that is not marked IsRequired.
            With .Item(Index) : Index += 1
                .Index = 3
                .NameText = "CallBackNumber"
                .Switch = "cbnumber="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 10
            End With

            ' Help takes the final slot, slot 4, and has no input control.
            With .Item(Index) : Index += 1
                .Index = 4
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 11
            End With
        End With
    End Function
End Module
