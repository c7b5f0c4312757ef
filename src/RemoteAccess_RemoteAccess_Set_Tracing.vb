' Returns the option list for Netsh RemoteAccess Set Tracing: a required Component text input, a
' required State combo box, and Help, flagged as the end of its branch. The State choices are not
' built in this function but taken from structures.
Option Compare Text
Option Explicit On
Option Strict On

Module RemoteAccess_RemoteAccess_Set_Tracing

    Public Function InitializeNetshRemoteAccessRemoteAccessSetTracingData() As Form1.MyListviewItemsStruct

        Const ITEMS_COUNT As Int32 = 3
        With InitializeNetshRemoteAccessRemoteAccessSetTracingData
            .Count = ITEMS_COUNT
            ' Count 3 sizes the array to slots 0 to 2 for the three With blocks. Adding a block
            ' without raising ITEMS_COUNT would overrun the array.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess Set Tracing"

            Dim Index As Int32 = 0
            ' Item(0) is bound before the counter moves to 1. The literal .Index values are kept
            ' equal to their slots by hand.
            With .Item(Index) : Index += 1
                .Index = 0
                .NameText = "Component"
                .Switch = "Component="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                ' Component and State are both marked IsRequired.
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(Index) : Index += 1
                .Index = 1
                .NameText = "State"
                .Switch = "state="
                .InputControlType = InputControlTypeEnum.ComboBox
                ' The choices come from structures.enabledDisabledCombo_ rather than a local
                ' ReDim, so they are edited there and not here.
                .ComboBoxItems = structures.enabledDisabledCombo_
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            ' Help is placed in the last slot, slot 2.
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
