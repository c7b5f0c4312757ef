' Builds the Netsh WINS Server Set menu level as a list of fifteen entries. Each entry has a
' display name, the netsh keyword it contributes, and usually a nested list built by another
' initializer function. Every nested initializer is called here, so a single call builds the whole
' Set subtree at once rather than when an entry is opened. The result has the same
' Form1.MyListviewItemsStruct shape that the Show initializers return.
Option Compare Text
Option Explicit On 
Option Strict On

Module WINS_Server_Set
    ''' <summary>
    ''' Returns a new list on every call and caches nothing, so each call repeats all fourteen
    ''' nested initializer calls.
    ''' </summary>
    Function InitializeNetshWINSServerSetData() As Form1.MyListviewItemsStruct

        ' Starting from Nothing clears the return variable, so any flag not set below keeps its
        ' default, such as IsLeaf or ExecuteOnDBLClick on most entries.
        InitializeNetshWINSServerSetData = Nothing

        With InitializeNetshWINSServerSetData
            ' ReDim to upper bound 14 gives indices 0 through 14, which is fifteen slots and the
            ' reason Count is 15. Change both lines together when adding or removing an entry.
            ReDim .Item(14)
            .Count = 15
            ' This menu level sets the flag True, where every Show parameter list sets it False.
            .ExtractDataOfSelectedItemOnly = True
            ' -1 lies outside the 0-based item range, so no entry starts selected.
            .CurrentlySelectedItem = -1

            .ParentName = "Netsh WINS Server Set"

            .Item(0).NameText = "AutoPartnerCfg"
            .Item(0).Switch = "autopartnerconfig"
            ' Every entry at this level uses the same SyntaxID, 5.
            .Item(0).SyntaxID = 5
            ' Each entry's Index repeats its array position, so keep them equal when reordering.
            .Item(0).Index = 0
            .Item(0).ExecuteOnDBLClick = True
            ' Double-click execution is set only on AutoPartnerCfg, DefaultParam, LogParam and
            ' NameRecord.
            .Item(0).SubListviewItems = InitializeNetshWINSServerSetAutoPartnerConfigData()

            .Item(1).NameText = "BackupPath"
            .Item(1).Switch = "backuppath"
            .Item(1).SyntaxID = 5
            .Item(1).Index = 1
            .Item(1).SubListviewItems = InitializeNetshWINSServerSetBackupPathData()

            .Item(2).NameText = "BurstParam"
            .Item(2).Switch = "burstparam"
            .Item(2).SyntaxID = 5
            .Item(2).Index = 2
            .Item(2).SubListviewItems = InitializeNetshWINSServerSetBurstParametersData()

            .Item(3).NameText = "DefaultParam"
            .Item(3).Switch = "defaultparam"
            .Item(3).SyntaxID = 5
            .Item(3).Index = 3
            .Item(3).ExecuteOnDBLClick = True
            ' DefaultParam is the one entry with no nested list, and it is the only one marked
            ' IsLeaf.
            .Item(3).IsLeaf = True

            .Item(4).NameText = "LogParam"
            .Item(4).Switch = "logparam"
            .Item(4).SyntaxID = 5
            .Item(4).Index = 4
            .Item(4).ExecuteOnDBLClick = True
            .Item(4).SubListviewItems = InitializeNetshWINSServerSetLogParametersData()

            .Item(5).NameText = "MigrateFlag"
            .Item(5).Switch = "migrateflag"
            .Item(5).SyntaxID = 5
            .Item(5).Index = 5
            .Item(5).SubListviewItems = InitializeNetshWINSServerSetMigrateFlagData()

            .Item(6).NameText = "NameRecord"
            .Item(6).Switch = "namerecord"
            .Item(6).SyntaxID = 5
            .Item(6).Index = 6
            .Item(6).ExecuteOnDBLClick = True
            .Item(6).SubListviewItems = InitializeNetshWINSServerSetNameRecordData()

            .Item(7).NameText = "PeriodicDBChk"
            ' Switch need not match NameText: here the label is abbreviated while the keyword is
            ' written out in full.
            .Item(7).Switch = "periodicdbchecking"
            .Item(7).SyntaxID = 5
            .Item(7).Index = 7
            .Item(7).SubListviewItems = InitializeNetshWINSServerSetPeriodicDBCheckingData()

            .Item(8).NameText = "PGMode"
            .Item(8).Switch = "pgmode"
            .Item(8).SyntaxID = 5
            .Item(8).Index = 8
            .Item(8).SubListviewItems = InitializeNetshWINSServerSetPGModeData()

            .Item(9).NameText = "PullParam"
            .Item(9).Switch = "pullparam"
            .Item(9).SyntaxID = 5
            .Item(9).Index = 9
            .Item(9).SubListviewItems = InitializeNetshWINSServerSetPullParametersData()

            .Item(10).NameText = "PullPartnerCfg"
            .Item(10).Switch = "pullpartnerconfig"
            .Item(10).SyntaxID = 5
            .Item(10).Index = 10
            .Item(10).SubListviewItems = InitializeNetshWINSServerSetPullPartnerConfigData()

            .Item(11).NameText = "PushParam"
            .Item(11).Switch = "pushparam"
            .Item(11).SyntaxID = 5
            .Item(11).Index = 11
            .Item(11).SubListviewItems = InitializeNetshWINSServerSetPushParametersData()

            .Item(12).NameText = "PushPartnerCfg"
            .Item(12).Switch = "pushpartnerconfig"
            .Item(12).SyntaxID = 5
            .Item(12).Index = 12
            .Item(12).SubListviewItems = InitializeNetshWINSServerSetPushPartnerConfigData()

            .Item(13).NameText = "ReplicateFlag"
            .Item(13).Switch = "replicateflag"
            .Item(13).SyntaxID = 5
            .Item(13).Index = 13
            .Item(13).SubListviewItems = InitializeNetshWINSServerSetReplicateFlagData()

            .Item(14).NameText = "StartVersion"
            .Item(14).Switch = "startversion"
            .Item(14).SyntaxID = 5
            .Item(14).Index = 14
            .Item(14).SubListviewItems = InitializeNetshWINSServerSetStartVersionData()

        End With

    End Function
End Module
