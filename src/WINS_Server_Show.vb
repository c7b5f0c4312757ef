Option Compare Text

Imports VB = Microsoft.VisualBasic

Module WINS_Server_Show
    ''' <summary>
    ''' Sub-command menu rather than an option table: ExtractDataOfSelectedItemOnly is True and
    ''' IsEndOfBranch is not set.
    ''' </summary>
    Function InitializeNetshWINSServerShowData() As Form1.MyListviewItemsStruct
        ' The table is assembled in a local and returned after all fourteen slots are filled.
        Dim tmp As Form1.MyListviewItemsStruct
        ' New ...(13) {} gives upper bound 13, so 14 slots, matching Count = 14.
        tmp.Item = New Form1.MyListviewItemStruct(13) {}
        tmp.Count = 14
        tmp.ExtractDataOfSelectedItemOnly = True
        tmp.CurrentlySelectedItem = -1
        ' ParentName extends the server menu's Netsh WINS Server with Show, naming the path down
        ' to this level.
        tmp.ParentName = "Netsh WINS Server Show"
        ' Fourteen locals over two Dim lines, one for each slot 0 to 13, in the order they are
        ' filled.
        Dim browserItem, databaseItem, informationItem, nameItem, partnerItem, partnerPropsItem, pullPartnerCfgItem, pushPartnerCfgItem, recByVersionItem As Form1.MyListviewItemStruct
        Dim recordCountItem, serverItem, serverStatsItem, versionItem, versionMapItem As Form1.MyListviewItemStruct

        ' Every entry shares SyntaxID 5, one above the 4 of the server menu and the 3 of the WINS
        ' menu. Index must equal the slot.
        browserItem.NameText = "Browser"
        browserItem.Switch = "browser"
        browserItem.SyntaxID = 5
        browserItem.Index = 0
        ' A leaf entry sets ExecuteOnDBLClick and IsLeaf together; entries with a sub-list set
        ' neither, except Partner.
        browserItem.ExecuteOnDBLClick = True
        browserItem.IsLeaf = True
        tmp.Item(0) = browserItem

        ' Sub-lists are built eagerly: each initializer runs when this table is built, not when
        ' the entry is opened.
        databaseItem.NameText = "Database"
        databaseItem.Switch = "database"
        databaseItem.SyntaxID = 5
        databaseItem.Index = 1
        databaseItem.SubListviewItems = InitializeNetshWINSServerShowDatabaseData()
        tmp.Item(1) = databaseItem

        informationItem.NameText = "Information"
        ' The keyword info is shorter than the label Information.
        informationItem.Switch = "info"
        informationItem.SyntaxID = 5
        informationItem.Index = 2
        informationItem.ExecuteOnDBLClick = True
        informationItem.IsLeaf = True
        tmp.Item(2) = informationItem

        nameItem.NameText = "Name"
        nameItem.Switch = "name"
        nameItem.SyntaxID = 5
        nameItem.Index = 3
        ' Name opens a sub-table of its own; it has no double-click action at this level.
        nameItem.SubListviewItems = InitializeNetshWINSServerShowNameData()
        tmp.Item(3) = nameItem

        partnerItem.NameText = "Partner"
        partnerItem.Switch = "partner"
        partnerItem.SyntaxID = 5
        partnerItem.Index = 4
        partnerItem.ExecuteOnDBLClick = True
        partnerItem.IsLeaf = True
        ' Partner is marked a leaf that runs on double-click, yet also receives a sub-list, as
        ' Dump does in the server menu.
        partnerItem.SubListviewItems = InitializeNetshWINSServerShowPartnerData()
        tmp.Item(4) = partnerItem

        ' The Switch holds the netsh keyword and can differ from the label, for example
        ' PartnerProps gives partnerproperties.
        partnerPropsItem.NameText = "PartnerProps"
        partnerPropsItem.Switch = "partnerproperties"
        partnerPropsItem.SyntaxID = 5
        ' PartnerProps is a leaf with no sub-list, unlike Partner just above it.
        partnerPropsItem.Index = 5
        partnerPropsItem.ExecuteOnDBLClick = True
        partnerPropsItem.IsLeaf = True
        tmp.Item(5) = partnerPropsItem

        pullPartnerCfgItem.NameText = "PullPartnerCfg"
        ' Label PullPartnerCfg maps to keyword pullpartnerconfig, and PushPartnerCfg below to
        ' pushpartnerconfig.
        pullPartnerCfgItem.Switch = "pullpartnerconfig"
        pullPartnerCfgItem.SyntaxID = 5
        pullPartnerCfgItem.Index = 6
        pullPartnerCfgItem.SubListviewItems = InitializeNetshWINSServerShowPullPartnerConfigData()
        tmp.Item(6) = pullPartnerCfgItem

        pushPartnerCfgItem.NameText = "PushPartnerCfg"
        pushPartnerCfgItem.Switch = "pushpartnerconfig"
        pushPartnerCfgItem.SyntaxID = 5
        pushPartnerCfgItem.Index = 7
        pushPartnerCfgItem.SubListviewItems = InitializeNetshWINSServerShowPushPartnerConfigData()
        tmp.Item(7) = pushPartnerCfgItem

        recByVersionItem.NameText = "RecByVersion"
        recByVersionItem.Switch = "recbyversion"
        recByVersionItem.SyntaxID = 5
        recByVersionItem.Index = 8
        ' RecByVersion and RecordCount, like PullPartnerCfg and PushPartnerCfg, lead to sub-tables
        ' and are not leaves.
        recByVersionItem.SubListviewItems = InitializeNetshWINSServerShowRecByVersionData()
        tmp.Item(8) = recByVersionItem

        recordCountItem.NameText = "RecordCount"
        ' The label RecordCount is sent as reccount.
        recordCountItem.Switch = "reccount"
        recordCountItem.SyntaxID = 5
        recordCountItem.Index = 9
        recordCountItem.SubListviewItems = InitializeNetshWINSServerShowRecordCountData()
        tmp.Item(9) = recordCountItem

        serverItem.NameText = "Server"
        ' Server, ServerStats, Version and VersionMap at slots 10 to 13 are all leaves with no
        ' sub-list.
        serverItem.Switch = "server"
        serverItem.SyntaxID = 5
        serverItem.Index = 10
        serverItem.ExecuteOnDBLClick = True
        serverItem.IsLeaf = True
        tmp.Item(10) = serverItem

        serverStatsItem.NameText = "ServerStats"
        ' ServerStats is sent as statistics; the label and keyword share no prefix here.
        serverStatsItem.Switch = "statistics"
        serverStatsItem.SyntaxID = 5
        serverStatsItem.Index = 11
        serverStatsItem.ExecuteOnDBLClick = True
        serverStatsItem.IsLeaf = True
        tmp.Item(11) = serverStatsItem

        versionItem.NameText = "Version"
        versionItem.Switch = "version"
        versionItem.SyntaxID = 5
        versionItem.Index = 12
        versionItem.ExecuteOnDBLClick = True
        versionItem.IsLeaf = True
        tmp.Item(12) = versionItem

        versionMapItem.NameText = "VersionMap"
        versionMapItem.Switch = "versionmap"
        versionMapItem.SyntaxID = 5
        versionMapItem.Index = 13
        versionMapItem.ExecuteOnDBLClick = True
        versionMapItem.IsLeaf = True
        ' VersionMap fills the last slot, 13, the upper bound set at the top.
        tmp.Item(13) = versionMapItem

        ' Seven of the fourteen entries carry sub-lists built above, Partner among them; the other
        ' seven are leaves without one.
        Return tmp
    End Function
End Module
