Friend Module DiskManagement
    ''' <summary>
    ''' Shared top-level list of the disk-management commands. The function below fills it in place.
    ''' </summary>
    Public DiskMgmtVirtualListviewTree_ As New Form1.MyListviewItemsStruct
    Public Function InitializeDiskMgmtVirtualListviewTree_Items() As Form1.MyListviewItemsStruct
        With DiskMgmtVirtualListviewTree_
            ' ReDim comes before Count here, and both must describe eight items, slots 0 to 7.
            ReDim .Item(7) '0;1;2;3;4;5;6;7 = 8 items
            .Count = 8
            ' This command-selection level sets ExtractDataOfSelectedItemOnly to True. The option
            ' lists beneath it set it to False.
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1

            '-------------------------------------------------------------------------------------------------------------
            .item(0).NameText = "Chkdsk" '<-- Chkdsk
            ' Every command root in this list carries SyntaxID 1.
            .item(0).SyntaxID = 1

            '----------------------------------
            .item(0).Switch = "Chkdsk" 'executable name must be as it appears under "Switch".
            '----------------------------------

            .item(0).Index = 0 'MUST BE SET!
            ' IsCommandRoot marks the entry whose Switch starts the command line, so Switch must
            ' hold the executable name.
            .Item(0).IsCommandRoot = True
            ' Chkdsk is the only root here that runs on double-click.
            .item(0).ExecuteOnDBLClick = True
            ' Each root takes its options from its own Initialize...Data function, and all those
            ' lists are built here when this function runs.
            .item(0).SubListviewItems = InitializeChkdskData()
            '-------------------------------------------------------------------------------------------------------------
            .item(1).NameText = "ChkNTFS" '<-- Chkntfs is a command in the menue Filesystem(which is the parent)
            .item(1).SyntaxID = 1

            '----------------------------------
            .item(1).Switch = "Chkntfs" 'executable name must be as it appears under "Switch".
            '----------------------------------

            .item(1).Index = 1 'MUST BE SET!
            .Item(1).IsCommandRoot = True
            .item(1).SubListviewItems = InitializeChkNTFSData()
            '-------------------------------------------------------------------------------------------------------------
            .item(2).NameText = "Convert" 'Convert is also in the Filesystem menu.
            .item(2).SyntaxID = 1

            '----------------------------------
            .item(2).Switch = "Convert" 'executable name must be as it appears under "Switch".
            '----------------------------------

            .item(2).Index = 2 'MUST BE SET!
            .Item(2).IsCommandRoot = True

            'Insert here data for this branch:
            .item(2).SubListviewItems = InitializeConvertData()
            '-------------------------------------------------------------------------------------------------------------
            .item(3).NameText = "Defrag" '<--- Defrag is also under Filesystem
            .item(3).SyntaxID = 1

            '----------------------------------
            .item(3).Switch = "Defrag" 'executable name must be as it appears under "Switch".
            '----------------------------------

            .item(3).Index = 3 'MUST BE SET!
            .Item(3).IsCommandRoot = True

            'Insert here data for this branch:
            .item(3).SubListviewItems = InitializeDefragData()

            '-------------------------------------------------------------------------------------------------------------
            .item(4).NameText = "Diskpart"
            .item(4).SyntaxID = 1

            '----------------------------------
            .item(4).Switch = "Diskpart" 'executable name must be as it appears under "Switch".
            '----------------------------------

            .item(4).Index = 4 'MUST BE SET!
            .Item(4).IsCommandRoot = True

            'Insert here data for this branch:
            .item(4).SubListviewItems = InitializeDiskpartData()

            '-------------------------------------------------------------------------------------------------------------
            .item(5).NameText = "Format"
            .item(5).SyntaxID = 1

            '----------------------------------
            .item(5).Switch = "Format" 'executable name must be as it appears under "Switch".
            '----------------------------------

            .item(5).Index = 5 'MUST BE SET!
            .Item(5).IsCommandRoot = True

            'Insert here data for this branch:
            .item(5).SubListviewItems = InitializeFormatData()
            '-------------------------------------------------------------------------------------------------------------

            .item(6).NameText = "FSUtility"
            ' NameText "FSUtility" differs from Switch "Fsutil". The Switch is what goes on the
            ' command line.
            .item(6).SyntaxID = 1

            '----------------------------------
            .item(6).Switch = "Fsutil" 'executable name must be as it appears under "Switch".
            '----------------------------------

            .item(6).Index = 6 'MUST BE SET!
            .Item(6).IsCommandRoot = True

            'Insert here data for this branch:
            .item(6).SubListviewItems = InitializeFSUtilityData()

            '-------------------------------------------------------------------------------------------------------------
            .item(7).NameText = "NTBackup"
            .item(7).SyntaxID = 1

            '----------------------------------
            .item(7).Switch = "Ntbackup" 'executable name must be as it appears under "Switch".
            '----------------------------------

            .item(7).Index = 7 'MUST BE SET!
            .Item(7).IsCommandRoot = True

            'Insert here data for this branch:
            .item(7).SubListviewItems = InitializeNTBackupData()

            '-------------------------------------------------------------------------------------------------------------
        End With
    End Function
End Module
