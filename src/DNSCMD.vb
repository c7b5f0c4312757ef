''' <summary>
''' Builds the top-level list of dnscmd commands as a MyListviewItemsStruct whose 19 entries each
''' hold display text, an optional command-line switch and a nested sub-list. Each entry's
''' SubListviewItems comes from another module's initializer, so one call here builds the whole
''' command tree at once, down to leaf lists such as the AgeAllRecords and ClearCache parameter
''' lists. This list and branch lists like Config set ExtractDataOfSelectedItemOnly to True. Leaf
''' lists set it to False and mark IsEndOfBranch.
''' </summary>
Module DNSCMD
    Public Function InitializeDNSCMDData() As Form1.MyListviewItemsStruct
        ' The array is declared with upper bound 18, which gives slots 0 through 18 and matches
        ' the 19 stored in Count, so adding an entry means raising both. CurrentlySelectedItem
        ' starts at -1, outside that range, so no entry counts as selected until it is set.
        InitializeDNSCMDData = New Form1.MyListviewItemsStruct With {.Item = New Form1.MyListviewItemStruct(18) {}, _
                                                     .Count = 19, _
                                                     .ExtractDataOfSelectedItemOnly = True, _
                                                     .CurrentlySelectedItem = -1, _
                                                     .ParentName = "DNSCMD"}


        'DNSCMD
        'Index = 0
        '/ageallrecords


        With InitializeDNSCMDData.Item(0)
            .NameText = "AgeAllRecords"
            ' Every entry in this list uses SyntaxID 3, while the two entries of the Config
            ' sub-list use 4.
            .SyntaxID = 3
            .Switch = "/ageallrecords"
            ' Each entry's Index equals its own array slot, and the two must stay equal if entries
            ' are reordered or inserted.
            .Index = 0
            ' The sub-list is built here, when this function runs, not on first use. Every
            ' command's parameter list therefore exists as soon as this function returns.
            .SubListviewItems = DNSCMDAgeAllRecords.InitializeDNSCMDAgeAllRecordsData
        End With

        'Index = 1
        '/clearcache


        With InitializeDNSCMDData.Item(1)
            .NameText = "ClearCache"
            .Switch = "/clearcache"
            .SyntaxID = 3
            .Index = 1
            ' In this list, ExecuteOnDBLClick is set only on ClearCache, EnumDirPartitions,
            ' EnumZones, Info, StartScavenging, Statistics and WriteBackFiles.
            .ExecuteOnDBLClick = True
            ' ClearCache is the only entry here marked IsLeaf, even though it still receives a
            ' sub-list with the server-name and help entries.
            .IsLeaf = True
            .SubListviewItems = DNSCMDClearCache.InitializeDNSCMDClearCacheData
        End With

        'Index = 2
        '/config


        With InitializeDNSCMDData.Item(2)
            .NameText = "Config"
            .Switch = "/config"
            .SyntaxID = 3
            .Index = 2
            .SubListviewItems = DNSCMDConfig.InitializeDNSCMDConfigData
        End With
        'Index = 3
        'Create


        With InitializeDNSCMDData.Item(3)
            ' Create, Record, Reset and Zone set no Switch, so that field keeps its default value
            ' for these four entries, and they rely on their sub-lists.
            .NameText = "Create"
            .SyntaxID = 3
            .Index = 3
            .SubListviewItems = DNSCMDCreate.InitializeDNSCMDCreateData
        End With
        'Index = 4
        '/deletedirectorypartition


        With InitializeDNSCMDData.Item(4)
            .NameText = "DelDirPartition"
            .Switch = "/deletedirectorypartition"
            .SyntaxID = 3
            .Index = 4
            .SubListviewItems = DNSCMDDeleteDirectoryPartition.InitializeDNSCMDDeleteDirectoryPartitionData
        End With
        'Index = 5
        '/directorypartitioninfo


        With InitializeDNSCMDData.Item(5)
            .NameText = "DirPartitionInfo"
            .Switch = "/directorypartitioninfo"
            .SyntaxID = 3
            .Index = 5
            .SubListviewItems = DNSCMDDirectoryPartitionInfo.InitializeDNSCMDDirectoryPartitionInfoData
        End With

        'Index = 6
        '/enlistdirectorypartition


        With InitializeDNSCMDData.Item(6)
            .NameText = "EnlistDirPartition"
            .Switch = "/enlistdirectorypartition"
            .SyntaxID = 3
            .Index = 6
            .SubListviewItems = DNSCMDEnlistDirectoryPartition.InitializeDNSCMDEnlistDirectoryPartitionData
        End With

        'Index = 7
        '/enumdirectorypartitions


        With InitializeDNSCMDData.Item(7)
            .NameText = "EnumDirPartitions"
            .Switch = "/enumdirectorypartitions"
            .SyntaxID = 3
            .Index = 7
            .ExecuteOnDBLClick = True
            .SubListviewItems = DNSCMDEnumDirectoryPartitions.InitializeDNSCMDEnumDirectoryPartitionsData
        End With

        'Index = 8
        '/enumrecords


        With InitializeDNSCMDData.Item(8)
            .NameText = "EnumRecords"
            .Switch = "/enumrecords"
            .SyntaxID = 3
            .Index = 8
            .SubListviewItems = DNSCMDEnumRecords.InitializeDNSCMDEnumRecordsData
        End With
        'Index = 9
        '/enumzones


        With InitializeDNSCMDData.Item(9)
            .NameText = "EnumZones"
            .Switch = "/enumzones"
            .SyntaxID = 3
            .Index = 9
            .ExecuteOnDBLClick = True
            .SubListviewItems = DNSCMDEnumZones.InitializeDNSCMDEnumZonesData
        End With
        'Index = 10
        '/info


        With InitializeDNSCMDData.Item(10)
            .NameText = "Info"
            .Switch = "/info"
            .SyntaxID = 3
            .Index = 10
            .ExecuteOnDBLClick = True
            .SubListviewItems = DNSCMDInfo.InitializeDNSCMDInfoData
        End With
        'Index = 11
        '/nodedelete


        With InitializeDNSCMDData.Item(11)
            .NameText = "NodeDelete"
            .Switch = "/nodedelete"
            .SyntaxID = 3
            .Index = 11
            .SubListviewItems = DNSCMDNodeDelete.InitializeDNSCMDNodeDeleteData
        End With
        'Index = 12
        'Record

        With InitializeDNSCMDData.Item(12)
            .NameText = "Record"
            .SyntaxID = 3
            .Index = 12
            .SubListviewItems = DNSCMDRecord.InitializeDNSCMDRecordData
        End With
        'Index = 13
        'Reset

        With InitializeDNSCMDData.Item(13)
            .NameText = "Reset"
            .SyntaxID = 3
            .Index = 13
            .SubListviewItems = DNSCMDReset.InitializeDNSCMDResetData
        End With
        'Index = 14
        '/startscavenging


        With InitializeDNSCMDData.Item(14)
            .NameText = "StartScavenging"
            .Switch = "/startscavenging"
            .SyntaxID = 3
            .Index = 14
            .ExecuteOnDBLClick = True
            .SubListviewItems = DNSCMDStartScavenging.InitializeDNSCMDStartScavengingData
        End With
        'Index = 15
        '/statistics


        With InitializeDNSCMDData.Item(15)
            .NameText = "Statistics"
            .Switch = "/statistics"
            .SyntaxID = 3
            .Index = 15
            .ExecuteOnDBLClick = True
            .SubListviewItems = DNSCMDStatistics.InitializeDNSCMDStatisticsData
        End With
        'Index = 16
        '/unenlistdirectorypartition


        With InitializeDNSCMDData.Item(16)
            .NameText = "UnEnlistDirPartition"
            .Switch = "/unenlistdirectorypartition"
            .SyntaxID = 3
            .Index = 16
            .SubListviewItems = DNSCMDUnEnlistDirectoryPartition.InitializeDNSCMDUnEnlistDirectoryPartitionData
        End With
        'Index = 17
        '/writebackfiles


        With InitializeDNSCMDData.Item(17)
            .NameText = "WriteBackFiles"
            .Switch = "/writebackfiles"
            .SyntaxID = 3
            .Index = 17
            .ExecuteOnDBLClick = True
            .SubListviewItems = DNSCMDWriteBackFiles.InitializeDNSCMDWriteBackFilesData
        End With
        'Index = 18
        'Zone


        With InitializeDNSCMDData.Item(18)
            .NameText = "Zone"
            .SyntaxID = 3
            .Index = 18
            .SubListviewItems = DNSCMDZone.InitializeDNSCMDZoneData
        End With

    End Function
End Module
