' Builds the leaf table for FSUtil dirty query. It holds one required volume field, entered in a
' text box or picked through a folder browser, plus a help entry.
Option Compare Text

Module FSUtil_Dirty_Query


    Function InitializeFSUtilDirtyQueryData() As Form1.MyListviewItemsStruct

        With InitializeFSUtilDirtyQueryData
            ReDim .Item(1)
            .Count = 2
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            ' The volume field sets no Switch, unlike the Diskpart leaves, so no switch text sits
            ' beside its value; QuoteIfSpace is set for values that contain spaces.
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
