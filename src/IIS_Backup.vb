' Builds the top-level list for the backup commands: four items named Backup, Delete, List and
' Restore, each holding its switch and a child list built by its own initializer. Each call builds
' the whole tree anew and calls each of the four child initializers once.
Option Compare Text
Module IIS_Backup

    Public Function InitializeIISBackupData() As Form1.MyListviewItemsStruct

        Dim IIS_BACKUP_COLBUFF As Form1.MyListviewItemsStruct
        IIS_BACKUP_COLBUFF = New Form1.MyListviewItemsStruct
        With IIS_BACKUP_COLBUFF
            ' ReDim with upper bound 3 makes slots 0 to 3, which is why Count is 4; change both
            ' together when an item is added or removed.
            ReDim .Item(3)
            .Count = 4
            .ExtractDataOfSelectedItemOnly = True
            ' -1 lies below every valid slot (0 to 3), so no item starts out selected.
            .CurrentlySelectedItem = -1

            .Item(0).NameText = "Backup"
            .Item(0).Switch = "/backup"
            .Item(0).SyntaxID = 5
            .Item(0).Index = 0
            ' Only Backup and List get ExecuteOnDBLClick; Delete and Restore leave it unset.
            .Item(0).ExecuteOnDBLClick = True
            .Item(0).SubListviewItems = InitializeIISBackupBackupData()

            .Item(1).NameText = "Delete"
            .Item(1).Switch = "/delete"
            .Item(1).SyntaxID = 5
            .Item(1).Index = 1
            .Item(1).SubListviewItems = InitializeIISBackupDeleteData()

            .Item(2).NameText = "List"
            .Item(2).Switch = "/list"
            .Item(2).SyntaxID = 5
            .Item(2).Index = 2
            .Item(2).ExecuteOnDBLClick = True
            .Item(2).SubListviewItems = InitializeIISBackupListData()

            .Item(3).NameText = "Restore"
            .Item(3).Switch = "/restore"
            .Item(3).SyntaxID = 5
            .Item(3).Index = 3
            .Item(3).SubListviewItems = InitializeIISBackupRestoreData()

        End With

        Return IIS_BACKUP_COLBUFF

    End Function

End Module
