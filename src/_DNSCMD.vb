Option Compare Text

''' <summary>
''' Builds the option list for DNSCMD /ZoneResetMasters. Slot 0 holds the shared server item,
''' slots 1 to 3 hold this command's own options, and Help stays in the last slot.
''' </summary>
Module DNSCMDZoneReSetMasters


    ''' <summary>
    ''' Each call returns a new list. Every item's Index equals its array slot. Inserting an
    ''' option means shifting the later Index and SyntaxID values and raising Count.
    ''' </summary>
    Public Function InitializeDNSCMDZoneResetMastersData() As Form1.MyListviewItemsStruct

        Dim ItemsData As Form1.MyListviewItemsStruct
        With ItemsData

            'initialize the object
            .Count = 5
            ' ReDim takes the upper bound, not the length, so the bound is always Count - 1.
            ' Here 5 items give Item(4).
            ReDim .Item(4)

            'initialize some item properties as well

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True

            ' -1 lies outside the valid slots 0 to Count - 1, so it names no item.
            .CurrentlySelectedItem = -1

            .ParentName = "DNSCMD /ZoneResetMasters"

            'initialize the items
            'the DNSCMD switch item is returned by a function in the _DNSCMD_Server_shared_switch module
            'because it does not change and is used in may nodes
            'call the function like a constant to assign the structure to the ListviewItemStruct
            .Item(0) = _DNSCMD_Server_shared_switch.InitializeDNSCMDServerSharedSwitchData()

            'ZoneName
            With ItemsData.Item(1)
                .Index = 1
                .NameText = "ZoneName"
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                ' SyntaxID values rise by one in slot order within this list, ending with the
                ' Help item.
                .SyntaxID = 6

            End With

            'Local
            With .Item(2)
                .Index = 2
                .NameText = "Local"
                .InputControlType = InputControlTypeEnum.CheckBox
                .Switch = "/local"
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            'ServerIP(s)
            With .Item(3)
                .Index = 3
                ' No Switch is set, so this field has no switch text of its own. One field
                ' takes one or more server addresses.
                .NameText = "ServerIP(s)"
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            'Help
            With .Item(4)

                .Index = 4
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                ' Help gets its own background color and is marked IsHelpItem, which sets it
                ' apart from the option group color used above.
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 9

            End With

        End With

        Return ItemsData


    End Function

End Module


''' <summary>
''' Same layout as the masters list without the Local checkbox. The slots close up, so
''' ServerIP(s) moves to slot 2 with SyntaxID 7 and Help to slot 3.
''' </summary>
Module DNSCMDZoneResetScavengeServers


    Public Function InitializeDNSCMDZoneResetScavengeServersData() As Form1.MyListviewItemsStruct

        Dim ItemsData As Form1.MyListviewItemsStruct
        With ItemsData

            'initialize the object
            .Count = 4
            ' 4 items give an upper bound of 3.
            ReDim .Item(3)

            'initialize some item properties as well

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True

            .CurrentlySelectedItem = -1

            .ParentName = "DNSCMD /ZoneResetScavengeServers"

            'initialize the items
            'the DNSCMD switch item is returned by a function in the _DNSCMD_Server_shared_switch module
            'because it does not change and is used in may nodes
            'call the function like a constant to assign the structure to the ListviewItemStruct
            .Item(0) = _DNSCMD_Server_shared_switch.InitializeDNSCMDServerSharedSwitchData()


            'ZoneName
            With .Item(1)
                .Index = 1
                .NameText = "ZoneName"
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6

            End With

            'ServerIP(s)
            With .Item(2)
                .Index = 2
                .NameText = "ServerIP(s)"
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With


            'Help
            With .Item(3)
                .Index = 3
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 8
            End With

        End With

        Return ItemsData

    End Function

End Module


''' <summary>
''' Two choice lists, Security and Notify, are each followed by the address field they relate
''' to.
''' </summary>
Module DNSCMDZoneResetSecondaries


    Public Function InitializeDNSCMDZoneResetSecondariesData() As Form1.MyListviewItemsStruct

        Dim ItemsData As Form1.MyListviewItemsStruct
        With ItemsData

            'initialize the object
            .Count = 7
            ' 7 items give an upper bound of 6.
            ReDim .Item(6)

            'initialize some item properties as well

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True


            .CurrentlySelectedItem = -1

            .ParentName = "DNSCMD /ZoneResetSecondaries"

            'initialize the items
            'the DNSCMD switch item is returned by a function in the _DNSCMD_Server_shared_switch module
            'because it does not change and is used in may nodes
            'call the function like a constant to assign the structure to the ListviewItemStruct
            .Item(0) = _DNSCMD_Server_shared_switch.InitializeDNSCMDServerSharedSwitchData()

            'ZoneName
            With .Item(1)
                .Index = 1
                .NameText = "ZoneName"
                .InputControlType = InputControlTypeEnum.TextBox
                .IsRequired = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With

            'Security
            With .Item(2)
                .Index = 2
                .NameText = "Security"
                .InputControlType = InputControlTypeEnum.ComboBox

                With .ComboBoxItems
                    .Count = 4
                    ' NameText is the listed label and Switch is the matching command text at
                    ' the same index. Add or remove entries in pairs and keep the entry Count
                    ' at bound + 1 (4 entries, bound 3).
                    ReDim .Item(3)

                    .Item(0).NameText = "NoZoneTransfer"
                    .Item(0).Switch = "/noxfr"

                    .Item(1).NameText = "NonSecure (Default)"
                    .Item(1).Switch = "/nonsecure"

                    .Item(2).NameText = "SecureNameServer"
                    .Item(2).Switch = "/securens"

                    .Item(3).NameText = "SecureList"
                    .Item(3).Switch = "/securelist"

                End With

                ' Every DNSCMD choice list here sets this, and their Switch values already
                ' carry the leading slash.
                .ForceTextValueAsSwitch = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            'SecondaryIPAddress(es)
            With .Item(3)
                .Index = 3
                .NameText = "SecondaryIPAddress(es)"
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With


            'Notify
            With .Item(4)
                .Index = 4
                .NameText = "Notify"
                .InputControlType = InputControlTypeEnum.ComboBox

                With .ComboBoxItems
                    .Count = 3
                    ' 3 entries give an upper bound of 2.
                    ReDim .Item(2)

                    .Item(0).NameText = "NoNotify"
                    .Item(0).Switch = "/nonotify"

                    .Item(1).NameText = "Notify"
                    .Item(1).Switch = "/notify"

                    .Item(2).NameText = "NotifyList"
                    .Item(2).Switch = "/notifylist"

                End With

                .ForceTextValueAsSwitch = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With

            'NotifyIPAddress(es)
            With .Item(5)
                .Index = 5
                .NameText = "NotifyIPAddress(es)"
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 10
            End With

            'Help
            With .Item(6)
                .Index = 6
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 11
            End With

        End With

        Return ItemsData


    End Function

End Module


''' <summary>
''' The longest DNSCMD list here: 8 items, with three choice lists.
''' </summary>
Module DNSCMDZoneResetType
    Public Function InitializeDNSCMDZoneResetTypeData() As Form1.MyListviewItemsStruct

        Dim ItemsData As Form1.MyListviewItemsStruct

        With ItemsData

            'initialize the object

            .Count = 8
            ReDim .Item(7)

            'initialize some item properties as well

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True

            .CurrentlySelectedItem = -1

            .ParentName = "DNSCMD /ZoneResettype"

            'initialize the items
            'the DNSCMD switch item is returned by a function in the _DNSCMD_Server_shared_switch module
            'because it does not change and is used in may nodes
            'call the function like a constant to assign the structure to the ListviewItemStruct
            .Item(0) = _DNSCMD_Server_shared_switch.InitializeDNSCMDServerSharedSwitchData()


            'zoneName
            With .Item(1)
                .Index = 1
                .NameText = "ZoneName"
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 6
            End With

            'zoneType
            With .Item(2)

                .Index = 2
                .NameText = "ZoneType"
                .InputControlType = InputControlTypeEnum.ComboBox

                'attach the items of the combobox
                With .ComboBoxItems
                    .Count = 7


                    ' 7 zone types give an upper bound of 6. Keep each name and switch pair at
                    ' the same index.
                    ReDim .Item(6)

                    .Item(0).NameText = "DSForwarder"
                    .Item(0).Switch = "/dsforwarder"

                    .Item(1).NameText = "DSPrimary"
                    .Item(1).Switch = "/dsprimary"

                    .Item(2).NameText = "DSStub"
                    .Item(2).Switch = "/dsstub"

                    .Item(3).NameText = "Forwarder"
                    .Item(3).Switch = "/forwarder"

                    .Item(4).NameText = "Primary"
                    .Item(4).Switch = "/primary"

                    .Item(5).NameText = "Secondary"
                    .Item(5).Switch = "/secondary"

                    .Item(6).NameText = "Stub"
                    .Item(6).Switch = "/stub"

                End With

                .ForceTextValueAsSwitch = True
                .ForceTextValueAsSwitch = True
                ' ZoneType and ZoneName are the only required items in this list.
                .IsRequired = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7

            End With

            'MasterIPAddress(es)
            With .Item(3)

                .Index = 3
                .NameText = "MasterIPAddress(es)"
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            'Filename
            With .Item(4)
                .Index = 4
                .NameText = "Filename"
                ' This text item has its own switch, /file. It offers a save-file dialog so
                ' the path can be picked rather than typed.
                .Switch = "/file"
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With

            'OverwriteOptions

            With .Item(5)
                .Index = 5
                .NameText = "OverwriteOptions"
                .InputControlType = InputControlTypeEnum.ComboBox

                'attach the ComboBoxItems to the Item
                With .ComboBoxItems
                    .Count = 2

                    ReDim .Item(1)

                    .Item(0).NameText = "OverWrite_Memory"
                    .Item(0).Switch = "/overwrite_mem"

                    .Item(1).NameText = "OverWrite_DS"
                    .Item(1).Switch = "/overwrite_ds"

                End With

                .ForceTextValueAsSwitch = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 10
            End With

            'DirectoryPartitionFQDN
            With .Item(6)

                .Index = 6
                .NameText = "DirectoryPartitionFQDN"
                .Switch = "/directorypartition"
                ' This item sets its own /directorypartition switch and also carries choice
                ' entries that have switches of their own.
                .InputControlType = 5

                'attach the ComboBoxItems to the Item
                With .ComboBoxItems
                    .Count = 3

                    ' 3 entries give an upper bound of 2.
                    ReDim .Item(2)

                    .Item(0).NameText = "Domain"
                    .Item(0).Switch = "/domain"

                    .Item(1).NameText = "Forest"
                    .Item(1).Switch = "/forest"

                    .Item(2).NameText = "Legacy"
                    .Item(2).Switch = "/legacy"


                End With

                .QuoteIfSpace = True
                .ForceTextValueAsSwitch = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 11

            End With

            'Help
            With .Item(7)

                ' Help keeps the last slot, so its SyntaxID is the highest in the list.
                .Index = 7
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 12

            End With

        End With

        Return ItemsData

    End Function

End Module


''' <summary>
''' ZoneResume, UpdateFromDS and WriteBack share the same three-slot layout and differ only in
''' ParentName. Keep them in step when one changes.
''' </summary>
Module DNSCMDZoneResume


    Public Function InitializeDNSCMDZoneResumeData() As Form1.MyListviewItemsStruct

        Dim ItemsData As Form1.MyListviewItemsStruct
        With ItemsData

            'initialize the object
            .Count = 3
            ' 3 items give an upper bound of 2. ZoneName is slot 1 and Help is slot 2.
            ReDim .Item(2)

            'initialize some item properties as well

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True


            .CurrentlySelectedItem = -1

            .ParentName = "DNSCMD /ZoneResume"

            'initialize the items
            'the DNSCMD switch item is returned by a function in the _DNSCMD_Server_shared_switch module
            'because it does not change and is used in may nodes
            'call the function like a constant to assign the structure to the ListviewItemStruct
            .Item(0) = _DNSCMD_Server_shared_switch.InitializeDNSCMDServerSharedSwitchData()


            'ZoneName

            With .Item(1)
                .Index = 1
                .NameText = "ZoneName"
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                ' In these short lists ZoneName starts at SyntaxID 5, while the longer lists
                ' start it at 6.
                .SyntaxID = 5
            End With

            'Help
            With .Item(2)
                .Index = 2
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 6
            End With


        End With

        Return ItemsData

    End Function

End Module


''' <summary>
''' Same three-slot layout as ZoneResume: shared server item, ZoneName, Help.
''' </summary>
Module DNSCMDZoneUpdateFromDS
    Public Function InitializeDNSCMDZoneUpdateFromDSData() As Form1.MyListviewItemsStruct

        Dim ItemsData As Form1.MyListviewItemsStruct

        With ItemsData

            'initialize the object
            .Count = 3
            ReDim .Item(2)

            'initialize some item properties as well

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True


            .CurrentlySelectedItem = -1

            .ParentName = "DNSCMD /UpdateFromDS"

            'initialize the items
            'the DNSCMD switch item is returned by a function in the _DNSCMD_Server_shared_switch module
            'because it does not change and is used in may nodes
            'call the function like a constant to assign the structure to the ListviewItemStruct
            .Item(0) = _DNSCMD_Server_shared_switch.InitializeDNSCMDServerSharedSwitchData()

            'ZoneName

            With .Item(1)
                .Index = 1
                .NameText = "ZoneName"
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 5
            End With

            'Help
            With .Item(2)
                .Index = 2
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 6
            End With


        End With

        Return ItemsData


    End Function

End Module


''' <summary>
''' Same three-slot layout as ZoneResume: shared server item, ZoneName, Help.
''' </summary>
Module DNSCMDZoneWriteBack
    Public Function InitializeDNSCMDZoneWriteBackData() As Form1.MyListviewItemsStruct

        Dim ItemsData As Form1.MyListviewItemsStruct
        With ItemsData

            'initialize the object
            .Count = 3
            ReDim .Item(2)

            'initialize some item properties as well

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True


            .CurrentlySelectedItem = -1

            .ParentName = "DNSCMD /WriteBack"

            'initialize the items
            'the DNSCMD switch item is returned by a function in the _DNSCMD_Server_shared_switch module
            'because it does not change and is used in may nodes
            'call the function like a constant to assign the structure to the ListviewItemStruct
            .Item(0) = _DNSCMD_Server_shared_switch.InitializeDNSCMDServerSharedSwitchData()

            'ZoneName

            With .Item(1)
                .Index = 1
                .NameText = "ZoneName"
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 5
            End With

            'Help
            With .Item(2)
                .Index = 2
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 6
            End With


        End With

        Return ItemsData

    End Function

End Module
