' Builds the DNSCMD /Zone menu of thirteen entries. Each entry pairs a display name with a
' sub-list returned by that entry's own module initializer, and all except Reset also carry a
' /zone switch. Calling this function therefore builds the whole /Zone subtree at once, one
' initializer call per entry in slot order. Unlike the leaf lists, it has no shared slot 0 and
' does not set IsEndOfBranch. Every entry uses SyntaxID 4 and has an Index equal to its slot.
Option Compare Text
Option Explicit On
Option Strict On
Module DNSCMDZone

#Region "DNSCMD /Zone"
    Public Function InitializeDNSCMDZoneData() As Form1.MyListviewItemsStruct
        Dim DNSCMDZoneData As New Form1.MyListviewItemsStruct
        With DNSCMDZoneData
            ' The literal upper bound 12 and Count = 13 are set separately and must agree, so
            ' adding an entry means raising both.
            ReDim .Item(12)
            .Count = 13
            ' This is True, as in the DNSCMD Reset menu, whereas the leaf lists set it to False.
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            .ParentName = "DNSCMD /Zone"

            .Item(0).NameText = "Add"
            .Item(0).SyntaxID = 4
            .Item(0).Switch = "/zoneadd"
            .Item(0).Index = 0
            ' The sub-list is built by calling the initializer here rather than on selection, so
            ' every child list already exists once this function returns.
            .Item(0).SubListviewItems = DNSCMDZoneAdd.InitializeDNSCMDZoneAddData()

            .Item(1).NameText = "ChangeDirPart"
            .Item(1).Switch = "/zonechangedirectorypartition"
            .Item(1).SyntaxID = 4
            .Item(1).Index = 1
            .Item(1).SubListviewItems = DNSCMDZoneChangeDirectoryPartition.InitializeDNSCMDZoneChangeDirectoryPartitionData()

            .Item(2).NameText = "Delete"
            .Item(2).Switch = "/zonedelete"
            .Item(2).SyntaxID = 4
            .Item(2).Index = 2
            .Item(2).SubListviewItems = DNSCMDZoneDelete.InitializeDNSCMDZoneDeleteData()

            .Item(3).NameText = "Export"
            .Item(3).Switch = "/zoneexport"
            .Item(3).SyntaxID = 4
            .Item(3).Index = 3
            .Item(3).SubListviewItems = DNSCMDZoneExport.InitializeDNSCMDZoneExportData()

            .Item(4).NameText = "Info"
            .Item(4).Switch = "/zoneinfo"
            .Item(4).SyntaxID = 4
            .Item(4).Index = 4
            .Item(4).SubListviewItems = DNSCMDZoneInfo.InitializeDNSCMDZoneInfoData()

            .Item(5).NameText = "Pause"
            .Item(5).Switch = "/zonepause"
            .Item(5).SyntaxID = 4
            .Item(5).Index = 5
            .Item(5).SubListviewItems = DNSCMDZonePause.InitializeDNSCMDZonePauseData()

            .Item(6).NameText = "Print"
            .Item(6).Switch = "/zoneprint"
            .Item(6).SyntaxID = 4
            .Item(6).Index = 6
            ' Print is the only entry in this menu with ExecuteOnDBLClick set.
            .Item(6).ExecuteOnDBLClick = True
            .Item(6).SubListviewItems = DNSCMDZonePrint.InitializeDNSCMDZonePrintData()

            .Item(7).NameText = "Reset"
            ' Reset is the only entry with no Switch assigned, so that field keeps its default,
            ' while its sub-list still comes from DNSCMDZoneReset.
            .Item(7).SyntaxID = 4
            .Item(7).Index = 7
            .Item(7).SubListviewItems = DNSCMDZoneReset.InitializeDNSCMDZoneResetData()

            ' The entries run alphabetically except that Reset sits before Refresh and Reload;
            ' Index follows slot order, not alphabetical order.
            .Item(8).NameText = "Refresh"
            .Item(8).Switch = "/zonerefresh"
            .Item(8).SyntaxID = 4
            .Item(8).Index = 8
            .Item(8).SubListviewItems = DNSCMDZoneRefresh.InitializeDNSCMDZoneRefreshData()

            .Item(9).NameText = "Reload"
            .Item(9).Switch = "/zonereload"
            .Item(9).SyntaxID = 4
            .Item(9).Index = 9
            .Item(9).SubListviewItems = DNSCMDZoneReload.InitializeDNSCMDZoneReloadData()

            .Item(10).NameText = "Resume"
            .Item(10).Switch = "/zoneresume"
            .Item(10).SyntaxID = 4
            .Item(10).Index = 10
            .Item(10).SubListviewItems = DNSCMDZoneResume.InitializeDNSCMDZoneResumeData()

            .Item(11).NameText = "UpdateFromDS"
            .Item(11).Switch = "/zoneupdatefromds"
            .Item(11).SyntaxID = 4
            .Item(11).Index = 11
            .Item(11).SubListviewItems = DNSCMDZoneUpdateFromDS.InitializeDNSCMDZoneUpdateFromDSData()

            ' Slot 12 is the highest index the ReDim allows, so a fourteenth entry would throw an
            ' index-out-of-range error unless both the bound and Count are raised.
            .Item(12).NameText = "WriteBack"
            .Item(12).Switch = "/zonewriteback"
            .Item(12).SyntaxID = 4
            .Item(12).Index = 12
            .Item(12).SubListviewItems = DNSCMDZoneWriteBack.InitializeDNSCMDZoneWriteBackData()
        End With

        Return DNSCMDZoneData
    End Function
#End Region

End Module
