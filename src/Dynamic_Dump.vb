''' <summary>
''' Builds a two-slot leaf parameter list for the dynamic dump command and returns it to the caller:
''' an output-file textbox that browses with a save-file dialog, followed by a Help item.
''' </summary>
Module Dynamic_Dump
    Public Function InitializeNetshIPSecurityDynamicDumpData() As Form1.MyListviewItemsStruct
        Dim subChildItem As Form1.MyListviewItemStruct
        Dim NetshIPSecurityDynamicDumpRoot As New Form1.MyListviewItemsStruct
        With NetshIPSecurityDynamicDumpRoot
            .Count = 2
            ' A Count of 2 gives an upper bound of 1, so slots 0 and 1 exist for the two items
            ' below. Count and this bound must change together.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh ipsec dynamic Dump"

            ' Assigning Nothing to the structure resets every field to its default, so no setting
            ' from a previous item carries over.
            subChildItem = Nothing
            With subChildItem
                .Index = 0
                .NameText = "OutputToFile"
                .Switch = "> "
                .InputControlType = 1 ' textbox
                .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog ' save
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With
            .Item(0) = subChildItem

            subChildItem = Nothing
            With subChildItem
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 8
            End With
            .Item(1) = subChildItem

        End With
        Return NetshIPSecurityDynamicDumpRoot
    End Function
End Module
