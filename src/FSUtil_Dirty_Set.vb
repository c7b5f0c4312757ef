' Builds the leaf table for FSUtil dirty set, field for field the same as the dirty query table: a
' required volume box with folder browsing, and a help entry.
Option Compare Text
Option Explicit On
Option Strict On
Module FSUtil_Dirty_Set

    Function InitializeFSUtilDirtySetData() As Form1.MyListviewItemsStruct

        With InitializeFSUtilDirtySetData
            ReDim .Item(1)
            .Count = 2
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            With .Item(0)
                .Index = 0
                .NameText = "Volume"
                .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = structures.globalItemGroup_5_BackgroundColoR_
                .SyntaxID = 4
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 5
            End With

        End With

    End Function


End Module
