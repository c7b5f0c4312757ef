Option Compare Text

Imports VB = Microsoft.VisualBasic

Module WINS_Server_Show
    ''' <summary>
    ''' Sub-command menu rather than an option table: ExtractDataOfSelectedItemOnly is True and
    ''' IsEndOfBranch is not set.
    ''' </summary>
    Function InitializeNetshWINSServerShowData() As Form1.MyListviewItemsStruct
        Dim tmp As Form1.MyListviewItemsStruct
        ' New ...(13) {} gives upper bound 13, so 14 slots, matching Count = 14.
        tmp.Item = New Form1.MyListviewItemStruct(13) {}
        tmp.Count = 14
        tmp.ExtractDataOfSelectedItemOnly = True
        tmp.CurrentlySelectedItem = -1
        tmp.ParentName = "Netsh WINS Server Show"
        Dim ttmp, tttmp, ttttmp, tttttmp, ttttttmp, tttttttmp, ttttttttmp, tttttttttmp, ttttttttttmp As Form1.MyListviewItemStruct
        Dim tttttttttttmp, ttttttttttttmp, tttttttttttttmp, ttttttttttttttmp, tttttttttttttttmp As Form1.MyListviewItemStruct

        ' Every entry shares SyntaxID 5, one above the 4 of the server menu and the 3 of the WINS
        ' menu. Index must equal the slot.
        ttmp.NameText = "Browser"
        ttmp.Switch = "browser"
        ttmp.SyntaxID = 5
        ttmp.Index = 0
        ttmp.ExecuteOnDBLClick = True
        ttmp.IsLeaf = True
        tmp.Item(0) = ttmp

        ' Sub-lists are built eagerly: each initializer runs when this table is built, not when
        ' the entry is opened.
        tttmp.NameText = "Database"
        tttmp.Switch = "database"
        tttmp.SyntaxID = 5
        tttmp.Index = 1
        tttmp.SubListviewItems = InitializeNetshWINSServerShowDatabaseData()
        tmp.Item(1) = tttmp

        ttttmp.NameText = "Information"
        ttttmp.Switch = "info"
        ttttmp.SyntaxID = 5
        ttttmp.Index = 2
        ttttmp.ExecuteOnDBLClick = True
        ttttmp.IsLeaf = True
        tmp.Item(2) = ttttmp

        tttttmp.NameText = "Name"
        tttttmp.Switch = "name"
        tttttmp.SyntaxID = 5
        tttttmp.Index = 3
        tttttmp.SubListviewItems = InitializeNetshWINSServerShowNameData()
        tmp.Item(3) = tttttmp

        ttttttmp.NameText = "Partner"
        ttttttmp.Switch = "partner"
        ttttttmp.SyntaxID = 5
        ttttttmp.Index = 4
        ttttttmp.ExecuteOnDBLClick = True
        ttttttmp.IsLeaf = True
        ttttttmp.SubListviewItems = InitializeNetshWINSServerShowPartnerData()
        tmp.Item(4) = ttttttmp

        ' The Switch holds the netsh keyword and can differ from the label, for example
        ' PartnerProps gives partnerproperties.
        tttttttmp.NameText = "PartnerProps"
        tttttttmp.Switch = "partnerproperties"
        tttttttmp.SyntaxID = 5
        tttttttmp.Index = 5
        tttttttmp.ExecuteOnDBLClick = True
        tttttttmp.IsLeaf = True
        tmp.Item(5) = tttttttmp

        ttttttttmp.NameText = "PullPartnerCfg"
        ttttttttmp.Switch = "pullpartnerconfig"
        ttttttttmp.SyntaxID = 5
        ttttttttmp.Index = 6
        ttttttttmp.SubListviewItems = InitializeNetshWINSServerShowPullPartnerConfigData()
        tmp.Item(6) = ttttttttmp

        tttttttttmp.NameText = "PushPartnerCfg"
        tttttttttmp.Switch = "pushpartnerconfig"
        tttttttttmp.SyntaxID = 5
        tttttttttmp.Index = 7
        tttttttttmp.SubListviewItems = InitializeNetshWINSServerShowPushPartnerConfigData()
        tmp.Item(7) = tttttttttmp

        ttttttttttmp.NameText = "RecByVersion"
        ttttttttttmp.Switch = "recbyversion"
        ttttttttttmp.SyntaxID = 5
        ttttttttttmp.Index = 8
        ttttttttttmp.SubListviewItems = InitializeNetshWINSServerShowRecByVersionData()
        tmp.Item(8) = ttttttttttmp

        tttttttttttmp.NameText = "RecordCount"
        tttttttttttmp.Switch = "reccount"
        tttttttttttmp.SyntaxID = 5
        tttttttttttmp.Index = 9
        tttttttttttmp.SubListviewItems = InitializeNetshWINSServerShowRecordCountData()
        tmp.Item(9) = tttttttttttmp

        ttttttttttttmp.NameText = "Server"
        ttttttttttttmp.Switch = "server"
        ttttttttttttmp.SyntaxID = 5
        ttttttttttttmp.Index = 10
        ttttttttttttmp.ExecuteOnDBLClick = True
        ttttttttttttmp.IsLeaf = True
        tmp.Item(10) = ttttttttttttmp

        tttttttttttttmp.NameText = "ServerStats"
        tttttttttttttmp.Switch = "statistics"
        tttttttttttttmp.SyntaxID = 5
        tttttttttttttmp.Index = 11
        tttttttttttttmp.ExecuteOnDBLClick = True
        tttttttttttttmp.IsLeaf = True
        tmp.Item(11) = tttttttttttttmp

        ttttttttttttttmp.NameText = "Version"
        ttttttttttttttmp.Switch = "version"
        ttttttttttttttmp.SyntaxID = 5
        ttttttttttttttmp.Index = 12
        ttttttttttttttmp.ExecuteOnDBLClick = True
        ttttttttttttttmp.IsLeaf = True
        tmp.Item(12) = ttttttttttttttmp

        tttttttttttttttmp.NameText = "VersionMap"
        tttttttttttttttmp.Switch = "versionmap"
        tttttttttttttttmp.SyntaxID = 5
        tttttttttttttttmp.Index = 13
        tttttttttttttttmp.ExecuteOnDBLClick = True
        tttttttttttttttmp.IsLeaf = True
        tmp.Item(13) = tttttttttttttttmp

        Return tmp
    End Function
End Module
