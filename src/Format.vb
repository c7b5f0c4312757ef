' Builds the option table for the format command as a single leaf with eleven fields. These are
' the required target volume, a file system choice, a label, three check-box flags, four size and
' geometry text fields, and help. Each SyntaxID from 2 to 12 appears once. The table is filled
' into the function's implicit return variable through With, so End Function hands it back without
' a Return statement.
Option Compare Text
Option Explicit On
Option Strict On


Module Format

    Function InitializeFormatData() As Form1.MyListviewItemsStruct

        With InitializeFormatData
            ' Count 11 matches ReDim upper bound 10, which gives slots 0 to 10, so adding a field
            ' means raising both.
            .Count = 11
            ReDim .Item(10)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            ' The volume field alone carries no Switch and is the only required field; it also
            ' offers a folder browser.
            With .Item(0)
                .Index = 0
                .NameText = "Volume"
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
                .IsRequired = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 2
            End With


            With .Item(1)
                .Index = 1
                .NameText = "FileSystem"
                .Switch = "/FS:"
                .InputControlType = InputControlTypeEnum.ComboBox
                ' The array is created with New and upper bound 2, the same as a ReDim to 2,
                ' giving three entries to match Count = 3.
                .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(2) {}
                .ComboBoxItems.Count = 3
                ' Each entry's NameText and Switch are identical: FAT, FAT32 and NTFS.
                .ComboBoxItems.Item(0).NameText = "FAT"
                .ComboBoxItems.Item(0).Switch = "FAT"
                .ComboBoxItems.Item(1).NameText = "FAT32"
                .ComboBoxItems.Item(1).Switch = "FAT32"
                .ComboBoxItems.Item(2).NameText = "NTFS"
                .ComboBoxItems.Item(2).Switch = "NTFS"
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 3
            End With


            With .Item(2)
                .Index = 2
                .NameText = "VolumeLabel"
                .Switch = "/V:"
                .InputControlType = InputControlTypeEnum.TextBox
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 4
            End With

            With .Item(3)
                .Index = 3
                .NameText = "QuickFormat"
                .Switch = "/Q"
                .InputControlType = InputControlTypeEnum.CheckBox
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 5
            End With

            ' This check box and the next one leave ConcatenateTextValueToPrevText at its default,
            ' while QuickFormat above sets it.
            With .Item(4)
                .Index = 4
                .NameText = "CompressFiles(NTFS only)"
                .Switch = "/C"
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(5)
                .Index = 5
                .NameText = "ForcefulVolumeDismount"
                .Switch = "/X"
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            ' AllocationUnitSize takes SyntaxID 6, lower than the 7 and 8 on the two check boxes
            ' before it, so SyntaxID order differs from field order.
            With .Item(6)
                .Index = 6
                .NameText = "AllocationUnitSize"
                .Switch = "/A:"
                .InputControlType = InputControlTypeEnum.TextBox
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With

            With .Item(7)
                .Index = 7
                .NameText = "FloppyDiskSize"
                .Switch = "/F:"
                .InputControlType = InputControlTypeEnum.TextBox
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With

            With .Item(8)
                .Index = 8
                .NameText = "TracksPerDiskSide"
                .Switch = "/T:"
                .InputControlType = InputControlTypeEnum.TextBox
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 10
            End With

            With .Item(9)
                .Index = 9
                .NameText = "SectorsPerTrack"
                .Switch = "/N:"
                .InputControlType = InputControlTypeEnum.TextBox
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 11
            End With

            ' Help comes last with the highest SyntaxID, 12. Like the FSUtil help entries, it sets
            ' ExecuteOnDBLClick and IsHelpItem and has no input control.
            With .Item(10)
                .Index = 10
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 12

            End With

        End With

    End Function


End Module
