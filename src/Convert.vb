' Builds the seven-entry option list for the Convert command, in the same shape as the other
' command builders: each entry gets its Index, switch, input control, colour and SyntaxID and is
' stored in the slot matching that Index. The volume and file-system entries are both marked
' required. The file-system switch is fixed to NTFS, pre-checked and read-only, so only the
' remaining flags and the conversion-area file are left to choose. No entry carries an
' ExclusiveList here, so the optional switches are not marked as conflicting.
Option Strict On

Module Convert
    Public Function InitializeConvertData() As Form1.MyListviewItemsStruct
        Dim MyListview As New Form1.MyListviewItemsStruct

        With MyListview
            ' Count = 7 gives slots 0 to 6 after the ReDim, and Help sits in the last one.
            .Count = 7 'Number of items in listview
            ReDim .Item(.Count - 1) 'zero is the first array so - 1
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            'Volume
            Dim Volume As New Form1.MyListviewItemStruct
            With Volume
                .Index = 0
                .NameText = "Volume"
                .InputControlType = 1  ' this item has a textbox below it.
                .QuoteIfSpace = True
                .BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog  'this brings up the browse volumes dialog
                ' Volume has no Switch of its own; its value comes from the textbox or the folder
                ' browser dialog alone.
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 2
            End With
            .Item(0) = Volume

            'FileSystem is always NTFS - So make it a ComminedPreDefinedReadOnly item
            Dim FileSystem As New Form1.MyListviewItemStruct
            With FileSystem
                .Index = 1
                .NameText = "FileSystem"
                .Switch = "/FS:NTFS"
                .InputControlType = 2
                ' IsCheckedInListview and IsChecked are both set so the fixed switch starts out
                ' selected, and the entry is flagged read-only as well as required.
                .IsCheckedInListview = True
                .IsChecked = True
                .IsReadOnly = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 3
            End With
            .Item(1) = FileSystem

            'Verbose
            Dim verbose As New Form1.MyListviewItemStruct
            With verbose
                .Index = 2
                .NameText = "Verbose"
                .Switch = "/V"
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 4
            End With
            .Item(2) = verbose

            'CVTAreaFilename
            Dim CVTAreaFilename As New Form1.MyListviewItemStruct
            With CVTAreaFilename
                .Index = 3
                .NameText = "CVTAreaFilename"
                ' The colon is part of the switch text itself, with ConcatenateTextValueToPrevText
                ' set. This matches the key= style of the diskpart lists rather than ChkNTFS's
                ' separate TextboxOnlySwitch.
                .Switch = "/CvtArea:"
                .InputControlType = 1  ' this item has a textbox below it.
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 5
            End With
            .Item(3) = CVTAreaFilename

            'No Security
            Dim NoSecurity As New Form1.MyListviewItemStruct
            With NoSecurity
                .Index = 4
                .NameText = "NoSecurity"
                .Switch = "/NoSecurity"
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With
            .Item(4) = NoSecurity

            'Forceful Dismount
            Dim ForcefulVolumeDismount As New Form1.MyListviewItemStruct
            With ForcefulVolumeDismount
                .Index = 5
                .NameText = "ForcefulVolumeDismount"
                .Switch = "/X"
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With
            .Item(5) = ForcefulVolumeDismount

            'Help
            Dim Help As New Form1.MyListviewItemStruct
            With Help
                .Index = 6
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                ' SyntaxIDs here run from 2 to 8, one per entry in order of Index.
                .SyntaxID = 8
            End With
            .Item(6) = Help
        End With

        Return MyListview
    End Function
End Module
