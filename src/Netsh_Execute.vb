''' <summary>
''' Returns a two-slot leaf list for netsh exec: a required script-file textbox that browses with an
''' open-file dialog, followed by a Help item.
''' </summary>
Module Netsh_Execute
    Public Function InitializeNetshExecuteData() As Form1.MyListviewItemsStruct
        Dim NetshExecuteRoot As New Form1.MyListviewItemsStruct
        With NetshExecuteRoot
            .Count = 2
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh"

            ' Each item starts from a New structure, so fields set for the script-file entry are
            ' not carried into Help when the variable is reassigned.
            Dim subChildItem = New Form1.MyListviewItemStruct
            With subChildItem
                .Index = 0
                ' ScriptFile sets neither a Switch nor ConcatenateTextValueToPrevText, unlike the
                ' output-file entries in the dump lists.
                .NameText = "ScriptFile"
                .InputControlType = 1 ' textbox
                .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog ' open file
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 3
            End With
            .Item(0) = subChildItem

            subChildItem = New Form1.MyListviewItemStruct
            With subChildItem
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 4
            End With
            .Item(1) = subChildItem

        End With
        Return NetshExecuteRoot
    End Function
End Module
