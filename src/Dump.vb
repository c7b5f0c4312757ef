' Builds the option list for a dump command, with one file-output entry and one help entry, and
' returns it as a filled list structure for the caller to display.
Option Explicit On
Option Strict On

Module Dump


    Public Function InitializeNetshRoutingDumpData() As Form1.MyListviewItemsStruct


        Dim Data As Form1.MyListviewItemsStruct
        Dim Index As Integer


        With Data
            .Count = 2
            ' ReDim takes the upper bound, so Item(1) gives two slots, 0 and 1, which matches
            ' Count = 2.
            ReDim .Item(1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' -1 lies outside the 0-based item range, so the list starts with no item selected.
            .CurrentlySelectedItem = -1


            Index = 0
            With Data.Item(Index)
                .Index = 0
                .NameText = "OutputToFile"
                .Switch = ">"
                .InputControlType = InputControlTypeEnum.TextBox
                .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog

                .QuoteIfSpace = True

                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With


            Index = 1
            With Data.Item(Index)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 8
            End With

        End With

        InitializeNetshRoutingDumpData = Data

    End Function

End Module
