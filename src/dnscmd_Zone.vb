' Builds, for each of ten DNSCMD zone subcommands, a Form1.MyListviewItemsStruct table listing the
' arguments and switches that command accepts, with one module and one initializer per subcommand.
' Each leaf initializer fills its return value in place through a With block on the function name
' and sizes the Item array to match Count. It marks the table as the end of a branch with no item
' selected and puts the shared server switch data from InitializeDNSCMDServerSharedSwitchData in
' slot 0. It then adds the command's own arguments and closes with a /? help item. The ZoneReset
' initializer instead builds a branch whose four items each hold a child table produced by another
' module's initializer. Option Compare Text makes string comparisons written in this file
' case-insensitive.
Option Compare Text

Module DNSCMDZoneAdd

    ''' <summary>
    ''' Returns the table for DNSCMD /ZoneAdd. The With block on the function name writes straight
    ''' into the implicit return value, so no explicit Return is needed, and any field not assigned
    ''' here keeps whatever value the type starts with.
    ''' </summary>
    Public Function InitializeDNSCMDZoneAddData() As Form1.MyListviewItemsStruct

        With InitializeDNSCMDZoneAddData

            ' Count and the ReDim bound must agree. Count = 11 with ReDim .Item(10) gives slots 0
            ' through 10, which is eleven items, so adding an argument means raising both numbers
            ' by one.
            .Count = 11
            ReDim .Item(10)
            .ExtractDataOfSelectedItemOnly = False
            ' IsEndOfBranch = True marks this as a leaf table. ZoneReset at the end of the file is
            ' the one initializer that leaves it unset and supplies SubListviewItems instead.
            .IsEndOfBranch = True
            ' -1 lies outside the valid slot range of 0 to Count - 1, so the table starts with no
            ' item index selected.
            .CurrentlySelectedItem = -1
            ' Slot 0 is filled just below by InitializeDNSCMDServerSharedSwitchData, so this
            ' command's own arguments begin at slot 1.
            .ParentName = "DNSCMD /ZoneAdd"
            '---------------------------------------------------

            .Item(0) = InitializeDNSCMDServerSharedSwitchData()
            '---------------------------------------------------
            With .Item(1)
                ' Index repeats the item's array position, and every item in this module keeps
                ' Index equal to its slot number.
                .Index = 1
                .NameText = "ZoneName"
                .InputControlType = 1
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' SyntaxID values in this table run consecutively, from 6 on item 1 up to 15 on
                ' the help item in slot 10, so inserting an item in the middle shifts every later
                ' number. Slot 0 takes its SyntaxID from the shared initializer.
                .SyntaxID = 6
            End With
            '---------------------------------------------------
            With .Item(2)
                .Index = 2
                .NameText = "ZoneType"
                .InputControlType = 4
                ' ComboBoxItems uses the same Count and ReDim pairing as the outer table. Count =
                ' 7 with ReDim .Item(6) gives indices 0 to 6.
                .ComboBoxItems.Count = 7

                ReDim .ComboBoxItems.Item(6)

                ' Each entry pairs a display NameText with the Switch text for that zone type. The
                ' seven entries are kept in alphabetical order of NameText.
                With .ComboBoxItems.Item(0)
                    .NameText = "DSForwarder"
                    .Switch = "/dsforwarder"
                End With
                With .ComboBoxItems.Item(1)
                    .NameText = "DSPrimary"
                    .Switch = "/dsprimary"
                End With
                With .ComboBoxItems.Item(2)
                    .NameText = "DSStub"
                    .Switch = "/dsstub"
                End With
                With .ComboBoxItems.Item(3)
                    .NameText = "Forwarder"
                    .Switch = "/forwarder"
                End With
                With .ComboBoxItems.Item(4)
                    .NameText = "Primary"
                    .Switch = "/primary"
                End With
                With .ComboBoxItems.Item(5)
                    .NameText = "Secondary"
                    .Switch = "/secondary"
                End With
                With .ComboBoxItems.Item(6)
                    .NameText = "Stub"
                    .Switch = "/stub"
                End With
                .ForceTextValueAsSwitch = True
                .ForceTextValueAsSwitch = True
                ' ZoneName and ZoneType are the only two items in this table marked IsRequired.
                ' Every other argument is optional.
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With
            '---------------------------------------------------
            With .Item(3)
                .Index = 3
                ' Like ZoneName, this item has no Switch of its own. Unlike ZoneType, it has no
                ' combo list and uses the same InputControlType as ZoneName.
                .NameText = "MasterIPAddress(es)"
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With
            '---------------------------------------------------
            With .Item(4)
                .Index = 4
                .NameText = "DirectoryPartitionFQDN"
                ' This item carries its own Switch and also a three-entry combo list whose entries
                ' carry switches of their own. It uses InputControlType 5 rather than the 4 used
                ' by ZoneType, and it does not set ForceTextValueAsSwitch.
                .Switch = "/directorypartition"
                .InputControlType = 5
                .ComboBoxItems.Count = 3
                ReDim .ComboBoxItems.Item(2)
                With .ComboBoxItems.Item(0)
                    .NameText = "Domain"
                    .Switch = "/domain"
                End With
                With .ComboBoxItems.Item(1)
                    .NameText = "Forest"
                    .Switch = "/forest"
                End With
                With .ComboBoxItems.Item(2)
                    .NameText = "Legacy"
                    .Switch = "/legacy"
                End With
                ' QuoteIfSpace is set on the items that can hold a name or a path: ZoneName, this
                ' partition item, Filename and AdminName.
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With
            '---------------------------------------------------
            With .Item(5)
                .Index = 5
                .NameText = "TimeOut"
                .Switch = "/timeout"
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 10
            End With
            '---------------------------------------------------
            With .Item(6)
                .Index = 6
                .NameText = "Slave"
                .Switch = "/slave"
                ' Slave and Load both use InputControlType 2 and carry only a Switch, with no
                ' combo list and no quoting.
                .InputControlType = 2

                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 11
            End With
            '---------------------------------------------------
            With .Item(7)
                .Index = 7
                .NameText = "Load"
                .Switch = "/load"
                .InputControlType = 2

                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 12
            End With
            '---------------------------------------------------
            With .Item(8)
                .Index = 8
                .NameText = "Filename"
                .Switch = "/file"
                .InputControlType = 1
                .QuoteIfSpace = True
                ' BrowseDialogType selects a save-file dialog for choosing the path. OutputToFile
                ' in ZonePrint uses the same setting.
                .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 13
            End With
            '---------------------------------------------------
            With .Item(9)
                .Index = 9
                .NameText = "AdminName"
                .Switch = "/a"
                .InputControlType = 1
                'This value does not need to be enclosed in quotes
                'It will automatically be enclosed by quotes if necessary.
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 14
            End With
            '---------------------------------------------------
            With .Item(10)
                .Index = 10
                .NameText = "Help"
                ' The help item gets the separate help background color, is flagged IsHelpItem and
                ' runs on double-click. Every leaf table in this file ends with an item built this
                ' way, carrying the next SyntaxID in sequence.
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 15
            End With
            '---------------------------------------------------
        End With

    End Function
End Module
Module DNSCMDZoneChangeDirectoryPartition

    ''' <summary>
    ''' Leaf table for DNSCMD /zoneChangeDirectoryPartition. It has four items, so Count = 4 pairs
    ''' with ReDim .Item(3): the shared slot, ZoneName, the partition choice and help.
    ''' </summary>
    Public Function InitializeDNSCMDZoneChangeDirectoryPartitionData() As Form1.MyListviewItemsStruct

        With InitializeDNSCMDZoneChangeDirectoryPartitionData
            .Count = 4
            ReDim .Item(3)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "DNSCMD /zoneChangeDirectoryPartition"
            '===============================================

            .Item(0) = InitializeDNSCMDServerSharedSwitchData()
            '================================================
            With .Item(1)
                .Index = 1
                .NameText = "ZoneName"
                .InputControlType = 1
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' From this module on, item 1's SyntaxID starts at 5, one lower than in ZoneAdd,
                ' and each following item adds one.
                .SyntaxID = 5
            End With

            '================================================
            With .Item(2)
                .Index = 2
                .NameText = "NewPartitionName"
                .InputControlType = 5
                .ComboBoxItems.Count = 3
                ReDim .ComboBoxItems.Item(2)
                With .ComboBoxItems.Item(0)
                    .NameText = "Domain"
                    .Switch = "/domain"
                End With
                With .ComboBoxItems.Item(1)
                    .NameText = "Forest"
                    .Switch = "/forest"
                End With
                With .ComboBoxItems.Item(2)
                    .NameText = "Legacy"
                    .Switch = "/legacy"
                End With
                ' Both ZoneName and NewPartitionName are required here. NewPartitionName has no
                ' Switch of its own, and ForceTextValueAsSwitch is set alongside its three
                ' partition entries.
                .IsRequired = True
                .ForceTextValueAsSwitch = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With
            '================================================
            With .Item(3)
                .Index = 3
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 7
            End With
        End With
    End Function
End Module
Module DNSCMDZoneDelete

    ''' <summary>
    ''' Leaf table for DNSCMD /ZoneDelete, with five items: Count = 5 and ReDim .Item(4). The two
    ''' options after ZoneName are switch-only items with no combo list.
    ''' </summary>
    Public Function InitializeDNSCMDZoneDeleteData() As Form1.MyListviewItemsStruct

        With InitializeDNSCMDZoneDeleteData
            .Count = 5
            ReDim .Item(4)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "DNSCMD /ZoneDelete"
            '===============================================

            .Item(0) = InitializeDNSCMDServerSharedSwitchData()
            '================================================
            With .Item(1)
                .Index = 1
                .NameText = "ZoneName"
                .InputControlType = 1
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 5
            End With

            '================================================
            With .Item(2)
                .Index = 2
                .NameText = "DeleteFromActiveDirectory"
                ' /dsdel and /f are both InputControlType 2 items, the same control type used for
                ' Slave and Load in ZoneAdd. Neither is required, so either, both or neither may
                ' be chosen.
                .Switch = "/dsdel"
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With
            '================================================
            With .Item(3)
                .Index = 3
                .NameText = "DoNotAskForConfirmation"
                .Switch = "/f"
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With
            '================================================
            With .Item(4)
                .Index = 4
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 8
            End With
        End With
    End Function
End Module
Module DNSCMDZoneExport

    ''' <summary>
    ''' Leaf table for DNSCMD /ZoneExport, with four items: the shared slot, ZoneName, Filename and
    ''' help.
    ''' </summary>
    Public Function InitializeDNSCMDZoneExportData() As Form1.MyListviewItemsStruct

        With InitializeDNSCMDZoneExportData
            .Count = 4
            ReDim .Item(3)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "DNSCMD /ZoneExport"
            '===============================================

            .Item(0) = InitializeDNSCMDServerSharedSwitchData()
            '================================================
            With .Item(1)
                .Index = 1
                .NameText = "ZoneName"
                ' Here ZoneName is a required item with a one-entry combo list offering Cache,
                ' plus QuoteIfSpace. It is the only ZoneName in this file that does not use
                ' InputControlType 1.
                .InputControlType = 5
                ' A single entry means Count = 1 and ReDim .ComboBoxItems.Item(0), which gives one
                ' slot at index 0.
                .ComboBoxItems.Count = 1
                ReDim .ComboBoxItems.Item(0)
                With .ComboBoxItems.Item(0)
                    .NameText = "Cache"
                    .Switch = "/cache"
                End With
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 5
            End With

            '================================================
            With .Item(2)
                .Index = 2
                .NameText = "Filename"
                ' This Filename has no Switch and no browse dialog, unlike the Filename item in
                ' ZoneAdd.
                .InputControlType = 1
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With
            '================================================
            With .Item(3)
                .Index = 3
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 7
            End With
        End With
    End Function
End Module
Module DNSCMDZoneInfo

    ''' <summary>
    ''' Leaf table for DNSCMD /ZoneInfo. Only ZoneName is required, and the Property list is
    ''' optional.
    ''' </summary>
    Public Function InitializeDNSCMDZoneInfoData() As Form1.MyListviewItemsStruct

        With InitializeDNSCMDZoneInfoData
            .Count = 4
            ReDim .Item(3)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "DNSCMD /ZoneInfo"
            '===============================================

            .Item(0) = InitializeDNSCMDServerSharedSwitchData()
            '================================================
            With .Item(1)
                .Index = 1
                .NameText = "ZoneName"
                .InputControlType = 1
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 5
            End With

            '================================================
            With .Item(2)
                .Index = 2
                .NameText = "Property"
                .InputControlType = 5
                ' There are nine property entries: Count = 9 with ReDim .Item(8) gives indices 0
                ' to 8, kept in alphabetical order of NameText.
                .ComboBoxItems.Count = 9
                ReDim .ComboBoxItems.Item(8)
                With .ComboBoxItems.Item(0)
                    .NameText = "Aging"
                    .Switch = "/aging"
                End With
                With .ComboBoxItems.Item(1)
                    .NameText = "AllowNSRecordsAutoCreation"
                    .Switch = "/allownsrecordsautocreation"
                End With
                With .ComboBoxItems.Item(2)
                    .NameText = "AllowUpdate"
                    .Switch = "/allowupdate"
                End With
                With .ComboBoxItems.Item(3)
                    .NameText = "DSIntegrated"
                    .Switch = "/dsintegrated"
                End With
                With .ComboBoxItems.Item(4)
                    .NameText = "ForwarderSlave"
                    .Switch = "/forwarderslave"
                End With
                With .ComboBoxItems.Item(5)
                    .NameText = "ForwarderTimeOut"
                    .Switch = "/forwardertimeout"
                End With
                With .ComboBoxItems.Item(6)
                    .NameText = "NoRefreshInterval"
                    .Switch = "/norefreshinterval"
                End With
                With .ComboBoxItems.Item(7)
                    .NameText = "RefreshInterval"
                    .Switch = "/refreshinterval"
                End With
                With .ComboBoxItems.Item(8)
                    .NameText = "SecureSecondaries"
                    .Switch = "/securesecondaries"
                End With
                .QuoteIfSpace = True
                ' As with NewPartitionName, ForceTextValueAsSwitch is set on a combo item that has
                ' no Switch of its own.
                .ForceTextValueAsSwitch = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With
            '================================================
            With .Item(3)
                .Index = 3
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 7
            End With
        End With
    End Function
End Module
Module DNSCMDZonePause

    Public Function InitializeDNSCMDZonePauseData() As Form1.MyListviewItemsStruct

        With InitializeDNSCMDZonePauseData
            ' This is the smallest leaf layout: the shared slot 0, a required ZoneName and help.
            ' ZoneRefresh and ZoneReload below repeat this three-item shape with the same
            ' SyntaxIDs, 5 and 6.
            .Count = 3
            ReDim .Item(2)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "DNSCMD /ZonePause"
            '===============================================

            .Item(0) = InitializeDNSCMDServerSharedSwitchData()
            '================================================
            With .Item(1)
                .Index = 1
                .NameText = "ZoneName"
                .InputControlType = 1
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 5
            End With

            '================================================
            With .Item(2)
                .Index = 2
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 6
            End With
        End With
    End Function
End Module
Module DNSCMDZonePrint

    Public Function InitializeDNSCMDZonePrintData() As Form1.MyListviewItemsStruct

        With InitializeDNSCMDZonePrintData
            ' Leaf table for DNSCMD /ZonePrint, with five items. Count = 5 pairs with ReDim
            ' .Item(4).
            .Count = 5
            ReDim .Item(4)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "DNSCMD /ZonePrint"
            '===============================================

            .Item(0) = InitializeDNSCMDServerSharedSwitchData()
            '================================================
            With .Item(1)
                .Index = 1
                .NameText = "ZoneName"
                .InputControlType = 1
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 5
            End With

            '================================================
            With .Item(2)
                .Index = 2
                .NameText = "Detail"
                .InputControlType = 2
                ' Detail is a switch-only item of InputControlType 2, like Slave and Load in
                ' ZoneAdd.
                .Switch = "/detail"
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With

            '================================================
            With .Item(3)
                .Index = 3
                .NameText = "OutputToFile"
                ' The Switch here is '>', the command-shell redirection symbol, rather than a
                ' slash option. A save-file dialog picks the path, and QuoteIfSpace covers paths
                ' that contain spaces.
                .Switch = ">"
                .InputControlType = 1
                .QuoteIfSpace = True
                .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With
            '================================================
            With .Item(4)
                .Index = 4
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 8
            End With
        End With
    End Function
End Module
Module DNSCMDZoneRefresh

    Public Function InitializeDNSCMDZoneRefreshData() As Form1.MyListviewItemsStruct

        With InitializeDNSCMDZoneRefreshData
            ' Same three-item shape as ZonePause: Count = 3 with ReDim .Item(2), ZoneName at
            ' SyntaxID 5 and help at 6.
            .Count = 3
            ReDim .Item(2)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "DNSCMD /ZoneRefresh"
            '===============================================

            .Item(0) = InitializeDNSCMDServerSharedSwitchData()
            '================================================
            With .Item(1)
                .Index = 1
                .NameText = "ZoneName"
                .InputControlType = 1
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 5
            End With

            '================================================
            With .Item(2)
                .Index = 2
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 6
            End With
        End With
    End Function
End Module
Module DNSCMDZoneReload

    Public Function InitializeDNSCMDZoneReloadData() As Form1.MyListviewItemsStruct

        With InitializeDNSCMDZoneReloadData
            ' Same three-item shape as ZonePause and ZoneRefresh, differing only in ParentName.
            .Count = 3
            ReDim .Item(2)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "DNSCMD /ZoneReload"
            '===============================================

            .Item(0) = InitializeDNSCMDServerSharedSwitchData()
            '================================================
            With .Item(1)
                .Index = 1
                .NameText = "ZoneName"
                .InputControlType = 1
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 5
            End With

            '================================================
            With .Item(2)
                .Index = 2
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 6
            End With
        End With
    End Function
End Module
Module DNSCMDZoneReset

    ''' <summary>
    ''' Unlike the other initializers, this one builds a branch node rather than a leaf. It does not
    ''' set IsEndOfBranch, has no shared server slot at 0, and each of its four items holds a child
    ''' table in SubListviewItems.
    ''' </summary>
    Public Function InitializeDNSCMDZoneResetData() As Form1.MyListviewItemsStruct

        With InitializeDNSCMDZoneResetData
            ' The array is allocated with New (3) {}, giving bounds 0 to 3. That matches Count = 4
            ' in the same way ReDim does in the other modules.
            .Item = New Form1.MyListviewItemStruct(3) {}
            .Count = 4
            ' ExtractDataOfSelectedItemOnly is True only in this table, while every leaf table in
            ' this file sets it False.
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            .ParentName = "DNSCMD /ZoneReset"
            '===============================================

            With .Item(0)
                .NameText = "Masters"
                ' All four items in this table share SyntaxID 5 instead of counting upward.
                .SyntaxID = 5
                .Switch = "/zoneresetmasters"
                .Index = 0
                ' The child initializer runs right here. Calling InitializeDNSCMDZoneResetData
                ' therefore builds all four child tables at once, in the order Masters,
                ' ScavengeServers, Secondaries, Type.
                .SubListviewItems = DNSCMDZoneResetMasters.InitializeDNSCMDZoneResetMastersData()
            End With
            '================================================
            With .Item(1)
                .NameText = "ScavengeServers"
                .Switch = "/zoneresetscavengeservers"
                .SyntaxID = 5
                .Index = 1
                .SubListviewItems = DNSCMDZoneResetScavengeServers.InitializeDNSCMDZoneResetScavengeServersData()
            End With
            '================================================
            With .Item(2)
                .NameText = "Secondaries"
                .Switch = "/zoneresetsecondaries"
                .SyntaxID = 5
                .Index = 2
                .SubListviewItems = DNSCMDZoneResetSecondaries.InitializeDNSCMDZoneResetSecondariesData()
            End With
            '================================================
            With .Item(3)
                .NameText = "Type"
                .Switch = "/zoneresettype"
                .SyntaxID = 5
                .Index = 3
                .SubListviewItems = DNSCMDZoneResetType.InitializeDNSCMDZoneResetTypeData()
            End With
        End With
    End Function
End Module
