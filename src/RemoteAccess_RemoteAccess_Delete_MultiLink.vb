' Returns the option list for Netsh RemoteAccess Delete MultiLink: a required Type combo box with
' two choices, followed by Help. The list is flagged as the end of its branch, and the Delete
' level stores it under its MultiLink entry.
Option Compare Text
Option Explicit On
Option Strict On

Module RemoteAccess_RemoteAccess_Delete_MultiLink

    Public Function InitializeNetshRemoteAccessRemoteAccessDeleteMultiLinkData() As Form1.MyListviewItemsStruct

        Const ITEMS_COUNT As Int32 = 2
        With InitializeNetshRemoteAccessRemoteAccessDeleteMultiLinkData
            .Count = ITEMS_COUNT
            ' Count 2 sizes the array to slots 0 and 1. Adding a third With block without raising
            ' ITEMS_COUNT would index past the end.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess Delete MultiLink"

            Dim Index As Int32 = 0
            ' The With binds Item(0) before the counter moves to 1. The literal .Index below must
            ' match that slot.
            With .Item(Index) : Index += 1
                .Index = 0
                .NameText = "Type"
                .Switch = "Type="
                .InputControlType = InputControlTypeEnum.ComboBox

                .QuoteIfSpace = True
                ' There are two choices. Each pairs a long display name with a short upper-case
                ' Switch token; for example, Bandwidth Allocation Control Protocol pairs with
                ' BACP.
                With .ComboBoxItems
                    .Count = 2
                    ReDim .Item(.Count - 1)
                    With .Item(0) : .NameText = "Multilink PPP Sessions" : .Switch = "MULTI" : End With
                    With .Item(1) : .NameText = "Bandwidth Allocation Control Protocol" : .Switch = "BACP" : End With
                End With
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            ' Help sits in the last slot, with the /? switch and no input control.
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
