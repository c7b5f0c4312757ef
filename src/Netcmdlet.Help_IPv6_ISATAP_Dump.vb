' Builds and returns the two-entry level for the isatap dump command: an output-file entry and a
' help entry, with nothing selected at the start. Unlike the IPv6 Show initializer, it fills its
' own result through With on the function name and writes nothing into the global tree, so the
' caller decides where the level is stored.
Option Compare Text
Option Explicit On

Module IPv6_ISATAP_Dump
    Public Function InitializeNetshInterfaceIPv6ISATAPDumpData() As Form1.MyListviewItemsStruct
        With InitializeNetshInterfaceIPv6ISATAPDumpData
            .Count = 2
            .Item = New Form1.MyListviewItemStruct(1) {}
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh interface ipv6 isatap Dump"

            ' First Subitem
            With .Item(0)
                .Index = 0
                .NameText = "OutputToFile"
                ' "> " is the command-line redirection operator, so a path placed after it sends
                ' the dump output to that file. The save-file dialog type below is what picks the
                ' path.
                .Switch = "> "
                .InputControlType = 1
                .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog ' This item if marked as a file path must have the save file dialog
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With


            ' Second Subitem
            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True ' The Help For this sub item will popup
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 8
            End With
        End With
    End Function
End Module
