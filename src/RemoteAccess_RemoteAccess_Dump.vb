' Returns the option list for Netsh RemoteAccess Dump: an optional output-file text input and a
' Help entry, flagged as the end of its branch. The list has two slots, with one With block per
' slot.
Option Compare Text
Option Explicit On
Option Strict On

Module RemoteAccess_RemoteAccess_Dump

    Public Function InitializeNetshRemoteAccessRemoteAccessDumpData() As Form1.MyListviewItemsStruct

        Const ITEMS_COUNT As Int32 = 2
        With InitializeNetshRemoteAccessRemoteAccessDumpData
            .Count = ITEMS_COUNT
            ' The array is sized from Count, giving slots 0 and 1. Adding an item means raising
            ' ITEMS_COUNT.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess Dump"

            Dim Index As Int32 = 0
            With .Item(Index) : Index += 1
                .Index = 0
                .NameText = "OutputToFile"
                ' The switch is "> " with a trailing space rather than a name= form. The item
                ' pairs a TextBox with the SaveFileDialog browse type, and it is not marked
                ' IsRequired.
                .Switch = "> "
                .InputControlType = InputControlTypeEnum.TextBox
                .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            ' Help is placed last and has no input control.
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
