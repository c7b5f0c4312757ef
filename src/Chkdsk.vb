''' <summary>
''' Builds the fixed list of nine attribute rows for the Chkdsk command: a volume path field, six
''' bare switches (/F, /V, /R, /X, /I, /C) that share input control type 2, a log-size row that
''' carries a value, and a help row. InitializeChkdskData fills each row in its own local structure,
''' sets its Index to the slot it will occupy, then copies it into Attributes.Item. The returned
''' list has no row selected and is flagged IsEndOfBranch.
''' </summary>
Module Chkdsk

#Region "ATTRIBUTES STRUCTURE"

    Public Function InitializeChkdskData() As Form1.MyListviewItemsStruct
        Dim Attributes As New Form1.MyListviewItemsStruct
        ' Count must equal the number of slots: ReDim Item(8) gives upper bound 8, so indexes 0
        ' through 8, which is nine rows, one per block below.
        Attributes.Count = 9
        ReDim Attributes.Item(8)

        Attributes.ExtractDataOfSelectedItemOnly = False
        ' -1 lies outside the slot range 0..8, so it points at no row.
        Attributes.CurrentlySelectedItem = -1
        Attributes.IsEndOfBranch = True
        Attributes.ParentName = "Chkdsk"
        '--------------------------------------------------------------------
        Dim VolumePathFilename As New Form1.MyListviewItemStruct
        With VolumePathFilename
            ' Index repeats the slot number the row is stored in (Item(0) here); keep the two
            ' equal when inserting or reordering rows.
            .Index = 0
            .NameText = "VolumePathFilename"

            .InputControlType = 1
            .PermanentBgColor = structures.globalItemGroup_5_BackgroundColoR_

            ' SyntaxID does not follow slot order in this list: the rows carry 2, 3, 4, 5, 9, 6,
            ' 7, 8, 10, so LogfileSize in slot 4 has 9 while Dismount in slot 5 has 6. Changing a
            ' value here changes only that row's SyntaxID, not its slot or Index.
            .SyntaxID = 2
        End With

        Attributes.Item(0) = VolumePathFilename
        '---------------------------------------------------------------------------------------------------
        '---------------------------------------------------------------------------------------------------
        Dim FixErrors As New Form1.MyListviewItemStruct
        With FixErrors
            .Index = 1
            .NameText = "FixErrors"
            .Switch = "/F"

            .InputControlType = 2
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 3
        End With

        Attributes.Item(1) = FixErrors
        '----------------------------------------------------------------------------------
        '----------------------------------------------------------------------------------
        Dim Verbose As New Form1.MyListviewItemStruct
        With Verbose
            .Index = 2
            .NameText = "Verbose(FAT/FAT32)"
            .Switch = "/V"

            .InputControlType = 2
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 4
        End With

        Attributes.Item(2) = Verbose
        '-----------------------------------------------------------------------------------------------
        '-----------------------------------------------------------------------------------------------
        Dim RecoverBadSectors As New Form1.MyListviewItemStruct
        With RecoverBadSectors
            .Index = 3
            .NameText = "RecoverBadSectors"
            .Switch = "/R"

            .InputControlType = 2
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 5
        End With

        Attributes.Item(3) = RecoverBadSectors
        '----------------------------------------------------------------------------------------------------------------------------
        '----------------------------------------------------------------------------------------------------------------------------
        Dim LogfileSize As New Form1.MyListviewItemStruct
        With LogfileSize
            .Index = 4
            .NameText = "LogfileSize"
            .Switch = "/L"
            ' LogfileSize is the only row here that pairs a Switch with TextboxOnlySwitch ':' and
            ' sets ConcatenateTextValueToPrevText and input control type 6; the other switch rows
            ' carry their switch alone.
            .TextboxOnlySwitch = ":"
            .InputControlType = 6
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 9
        End With

        Attributes.Item(4) = LogfileSize
        '-----------------------------------------------------------------------------------------
        '------------------------------------------------------------------------------------------
        Dim Dismount As New Form1.MyListviewItemStruct
        With Dismount
            .Index = 5
            .NameText = "Dismount"
            .Switch = "/X"

            .InputControlType = 2
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 6
        End With

        Attributes.Item(5) = Dismount
        '-----------------------------------------------------------------------------------------------------------------------
        '---------------------------------------------------------------------------------------------------
        Dim LessVigorousIndexCheck As New Form1.MyListviewItemStruct
        With LessVigorousIndexCheck
            .Index = 6
            .NameText = "(/I)LessVigorousIndexCheck"
            .Switch = "/I"

            .InputControlType = 2
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

            .SyntaxID = 7
        End With

        Attributes.Item(6) = LessVigorousIndexCheck
        '----------------------------------------------------------------------------------------------------------
        '----------------------------------------------------------------------------------------------------------
        Dim SkipFolderStructureCycleCheck As New Form1.MyListviewItemStruct
        With SkipFolderStructureCycleCheck
            .Index = 7
            .NameText = "(/C)SkipFolderStructureCycleCheck"
            .Switch = "/C"

            .InputControlType = 2
            .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_

            .SyntaxID = 8
        End With

        Attributes.Item(7) = SkipFolderStructureCycleCheck
        '----------------------------------------------------------------
        '----------------------------------------------------------------
        Dim Help As New Form1.MyListviewItemStruct
        With Help
            .Index = 8
            .NameText = "Help"
            .Switch = "/?"
            ' Help sets no InputControlType and is the only row with ExecuteOnDBLClick and
            ' IsHelpItem, using the shared help background colour instead of an item group colour.
            .ExecuteOnDBLClick = True

            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True

            .SyntaxID = 10
        End With
        ' Slot 8 is the last index the ReDim allows; adding a row needs both the ReDim bound and
        ' Count raised.
        Attributes.Item(8) = Help

        Return Attributes
    End Function

#End Region


End Module
