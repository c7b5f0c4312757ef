' Fills the fifteen-entry child list of one node in the command tree, the node reached by the
' index path 7, 1, 2, 8, with one entry per set subcommand from AuditLog to VendorClass. Each
' entry gets a display name, a syntax id, its own slot number as Index and, in all but one case,
' switch text. Right after each entry is filled, a matching per-subcommand initializer is called,
' so entries and calls run together in ascending order. The module options make string comparisons
' case-insensitive and allow implicit conversions.
Option Compare Text
Option Strict Off
Option Explicit On
Module DHCP_Server_Server_Set
    Function InitializeNetshDHCPServerServerSetData() As Form1.MyListviewItemsStruct
        ' The node is addressed purely by position, so these indices must stay in step with the
        ' order of the parent lists. The two show lists sit beside it at index 9 under the same
        ' parent.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(8)
            ' ReDim without Preserve allocates fresh elements 0 through 14 and discards anything
            ' already stored in this list, so it must run before the per-entry calls below. Count
            ' is set by hand to the same 15 and has to change together with the bound.
            ReDim .SubListviewItems.Item(14)
            .SubListviewItems.Count = 15
            .SubListviewItems.ExtractDataOfSelectedItemOnly = True
            ' -1 lies outside 0..14, so the list starts with none of its entries marked as
            ' selected.
            .SubListviewItems.CurrentlySelectedItem = -1
            .SubListviewItems.ParentName = "Netsh DHCP Server Set"
            With .SubListviewItems.Item(0)
                .NameText = "AuditLog"
                .Switch = "auditlog"
                .SyntaxID = 5
                ' Every entry here keeps Index equal to its array slot, from 0 up to 14.
                .Index = 0
            End With
            InitializeNetshDHCPServerServerSetAuditLogData()
            With .SubListviewItems.Item(1)
                .NameText = "DBBkupInterval"
                .Switch = "databasebackupinterval"
                .SyntaxID = 5
                .Index = 1
            End With
            InitializeNetshDHCPServerServerSetDBBackupIntervalData()
            With .SubListviewItems.Item(2)
                .NameText = "DBBkupPath"
                .Switch = "databasebackuppath"
                .SyntaxID = 5
                .Index = 2
            End With
            InitializeNetshDHCPServerServerSetDBBackupPathData()
            With .SubListviewItems.Item(3)
                .NameText = "DBCleanupInt"
                .Switch = "databasecleanupinterval"
                .SyntaxID = 5
                .Index = 3
            End With
            InitializeNetshDHCPServerServerSetDBCleanupIntervalData()
            With .SubListviewItems.Item(4)
                .NameText = "DBLoggingFlag"
                .Switch = "databaseloggingflag"
                .SyntaxID = 5
                .Index = 4
            End With
            InitializeNetshDHCPServerServerSetDBLoggingFlagData()
            With .SubListviewItems.Item(5)
                .NameText = "DBName"
                .Switch = "databasename"
                .SyntaxID = 5
                .Index = 5
            End With
            InitializeNetshDHCPServerServerSetDBNameData()
            With .SubListviewItems.Item(6)
                .NameText = "DBPath"
                .Switch = "databasepath"
                .SyntaxID = 5
                .Index = 6
            End With
            InitializeNetshDHCPServerServerSetDatabasePathData()
            With .SubListviewItems.Item(7)
                .NameText = "DBRestoreFlag"
                .Switch = "databaserestoreflag"
                .SyntaxID = 5
                .Index = 7
            End With
            InitializeNetshDHCPServerServerSetDatabaseRestoreFlagData()
            With .SubListviewItems.Item(8)
                .NameText = "DetectConfRetry"
                .Switch = "detectconflictretry"
                .SyntaxID = 5
                .Index = 8
            End With
            InitializeNetshDHCPServerServerSetDetectConflictRetryData()
            With .SubListviewItems.Item(9)
                .NameText = "DNSConfig"
                .Switch = "dnsconfig"
                .SyntaxID = 5
                .Index = 9
            End With
            InitializeNetshDHCPServerServerSetDNSConfigData()
            With .SubListviewItems.Item(10)
                .NameText = "DNSCredentials"
                .Switch = "dnscredentials"
                .SyntaxID = 5
                .Index = 10
            End With
            InitializeNetshDHCPServerServerSetDNSCredentialsData()
            With .SubListviewItems.Item(11)
                .NameText = "OptionValue"
                .Switch = "optionvalue"
                .SyntaxID = 5
                .Index = 11
            End With
            InitializeNetshDHCPServerServerSetOptionValueData()
            With .SubListviewItems.Item(12)
                ' Server is the only entry left with no Switch value, and the only one with
                ' SyntaxID 4 where every other entry uses 5.
                .NameText = "Server"
                .SyntaxID = 4
                .Index = 12
            End With
            InitializeNetshDHCPServerServerSetServerData()
            With .SubListviewItems.Item(13)
                .NameText = "UserClass"
                .Switch = "userclass"
                .SyntaxID = 5
                .Index = 13
                ' UserClass and VendorClass, items 13 and 14, are the only entries that set
                ' ExecuteOnDBLClick.
                .ExecuteOnDBLClick = True
            End With
            InitializeNetshDHCPServerServerSetUserClassData()
            With .SubListviewItems.Item(14)
                .NameText = "VendorClass"
                .Switch = "vendorclass"
                .SyntaxID = 5
                .Index = 14
                .ExecuteOnDBLClick = True
            End With
            InitializeNetshDHCPServerServerSetVendorClassData()
        End With
    End Function
End Module
