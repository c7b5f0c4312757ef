' Builds the one-field leaf table for the Volume branch of Diskpart select: a required text box
' under the switch text volume=.
Option Compare Text

Module Diskpart_Select_Volume

    Function InitializeDiskpartSelectVolumeData() As Form1.MyListviewItemsStruct

        With InitializeDiskpartSelectVolumeData
            .Count = 1
            ReDim .Item(0)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' -1 lies outside the valid indexes 0 to Count-1.
            .CurrentlySelectedItem = -1

            With .Item(0)
                .Index = 0
                .NameText = "Volume"
                .Switch = "volume="
                .ConcatenateTextValueToPrevText = True
                ' The Partition leaf leaves BrowseDialogType unset, but this field names the
                ' folder browser dialog.
                .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 4
            End With

        End With


    End Function


End Module
