' Builds the top menu level for the Netsh WINS Server Initiate commands as a nine-entry list. Each
' entry carries a display name, a lower-case netsh keyword in Switch and the shared SyntaxID 5. It
' also carries either a nested parameter list or the leaf and double-click flags. The nested lists
' come from calling the sibling Initiate builder functions, so each call here rebuilds every
' sub-list from scratch. The result is a fresh structure value that the caller owns.
Option Compare Text
Option Strict Off
Option Explicit On
Module WINS_Server_Initiate
    Public Function InitializeNetshWINSServerInitiateData() As Form1.MyListviewItemsStruct
        With InitializeNetshWINSServerInitiateData
            ' The array is created with upper bound 8, which gives indices 0 to 8 and matches
            ' Count 9. Adding or removing an entry means changing the bound, Count and the Index
            ' values together.
            .Item = New Form1.MyListviewItemStruct(8) {}
            .Count = 9
            .ExtractDataOfSelectedItemOnly = True  ' this subtree is selective
            ' The value -1 is outside the 0 to 8 index range, so the list starts with no entry
            ' chosen.
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh WINS Server Initiate"

            'backup
            .Item(0).NameText = "Backup"
            .Item(0).Switch = "backup"
            .Item(0).SyntaxID = 5
            ' Each Index repeats the entry's own array position, here 0.
            .Item(0).Index = 0
            ' Backup, Replicate and Scavenge are the entries flagged to run on double-click and
            ' marked as leaves. Backup is the only one of the three that also receives a nested
            ' list.
            .Item(0).ExecuteOnDBLClick = True
            .Item(0).IsLeaf = True
            .Item(0).SubListviewItems = InitializeNetshWINSServerInitiateBackupData()

            'import
            .Item(1).NameText = "Import"
            .Item(1).Switch = "import"
            .Item(1).SyntaxID = 5
            .Item(1).Index = 1
            .Item(1).SubListviewItems = InitializeNetshWINSServerInitiateImportData()

            'pull
            .Item(2).NameText = "Pull"
            .Item(2).Switch = "pull"
            .Item(2).SyntaxID = 5
            .Item(2).Index = 2
            .Item(2).SubListviewItems = InitializeNetshWINSServerInitiatePullData()

            'pullrange
            .Item(3).NameText = "PullRange"
            .Item(3).Switch = "pullrange"
            .Item(3).SyntaxID = 5
            .Item(3).Index = 3
            .Item(3).SubListviewItems = InitializeNetshWINSServerInitiatePullRangeData()

            'Push
            .Item(4).NameText = "Push"
            .Item(4).Switch = "push"
            .Item(4).SyntaxID = 5
            .Item(4).Index = 4
            .Item(4).SubListviewItems = InitializeNetshWINSServerInitiatePushData()

            'replicate
            .Item(5).NameText = "Replicate"
            .Item(5).Switch = "replicate"
            .Item(5).SyntaxID = 5
            .Item(5).Index = 5
            ' Replicate and Scavenge set no SubListviewItems, so that field keeps its default
            ' value for these two entries.
            .Item(5).ExecuteOnDBLClick = True
            .Item(5).IsLeaf = True

            'restore
            .Item(6).NameText = "Restore"
            .Item(6).Switch = "restore"
            .Item(6).SyntaxID = 5
            .Item(6).Index = 6
            .Item(6).SubListviewItems = InitializeNetshWINSServerInitiateRestoreData()

            'scavenge
            .Item(7).NameText = "Scavenge"
            .Item(7).Switch = "scavenge"
            .Item(7).SyntaxID = 5
            .Item(7).Index = 7
            .Item(7).ExecuteOnDBLClick = True
            .Item(7).IsLeaf = True

            'search
            .Item(8).NameText = "Search"
            .Item(8).Switch = "search"
            .Item(8).SyntaxID = 5
            .Item(8).Index = 8
            .Item(8).SubListviewItems = InitializeNetshWINSServerInitiateSearchData()
        End With
    End Function

End Module
