Option Compare Text
Module NetshHelperDelete
    ''' <summary>
    ''' Gives the final item set for "Netsh delete Helper". Its layout matches the add-helper set
    ''' entry for entry: a required DLL path chosen through an open-file dialog, then a "/?" help
    ''' entry. IsEndOfBranch is set and no entry nests another set, so the tree ends here.
    ''' </summary>
    Public Function InitializeNetshHelperDeleteData() As Form1.MyListviewItemsStruct
        'Initialize main listview
        With InitializeNetshHelperDeleteData
            ' Count = 2 matches the two slots, indices 0 and 1, that the following ReDim .Item(1)
            ' creates.
            .Count = 2
            ReDim .Item(1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh delete Helper"

            With .Item(0)
                .Index = 0
                .NameText = "DLLFileName"
                .InputControlType = 1
                .BrowseDialogType = BrowseDialogTypeEnum.OpenFileDialog
                .QuoteIfSpace = True
                'This field is required so this flag is set to true
                .IsRequired = True
                .FileFilterString = "Dynamic Link Libraries(*.dll)|*.dll"
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 3
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 4
            End With
        End With
    End Function

End Module
