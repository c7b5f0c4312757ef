' Returns the option list for Netsh RemoteAccess Delete Link: a required Type combo box with two
' choices, then Help. The list is flagged as the end of its branch, and the Delete level stores it
' under its Link entry.
Option Compare Text
Option Explicit On
Option Strict On

Module RemoteAccess_RemoteAccess_Delete_Link

    Public Function InitializeNetshRemoteAccessRemoteAccessDeleteLinkData() As Form1.MyListviewItemsStruct

        Const ITEMS_COUNT As Int32 = 2
        With InitializeNetshRemoteAccessRemoteAccessDeleteLinkData
            .Count = ITEMS_COUNT
            ' Count 2 sizes the array to slots 0 and 1, one per With block. ITEMS_COUNT has to
            ' grow with any added block.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess Delete Link"

            Dim Index As Int32 = 0

            ' Item(0) is bound before Index += 1 runs, so the next block lands on Item(1). The
            ' literal .Index values are kept in step by hand.
            With .Item(Index) : Index += 1
                .Index = 0
                .NameText = "Type"
                .Switch = "Type="
                .InputControlType = InputControlTypeEnum.ComboBox
                .QuoteIfSpace = True
                ' The display names spell out each choice while the Switch tokens are short
                ' upper-case forms; for example, Software Compression (MPPC) pairs with SWC.
                With .ComboBoxItems
                    .Count = 2
                    ReDim .Item(.Count - 1)
                    With .Item(0) : .NameText = "Software Compression (MPPC)" : .Switch = "SWC" : End With
                    With .Item(1) : .NameText = "Link Control Protocol (PPP)" : .Switch = "LCP" : End With
                End With
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            ' Help is always the last slot and has no input control.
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
