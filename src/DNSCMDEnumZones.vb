' Builds the parameter list for the dnscmd /EnumZones command and returns it as one
' Form1.MyListviewItemsStruct. Slot 0 comes ready-made from
' InitializeDNSCMDServerSharedSwitchData, so the server-name entry is defined in one place and
' shared by every command. Slots 1 to 15 are the zone filters. Each holds a display name, its
' switch, an input control type, a background colour group and a SyntaxID. Slot 16 is the help
' entry. Option Compare Text makes any string comparison in the module case-insensitive.
Option Compare Text
Option Explicit On 

Module DNSCMDEnumZones
    'Contains the basic structure of the /DNSCMD EnumZones parameter, except the SrvName parameter to be inherited from DNSCMDServerSharedSwitch

Public Function InitializeDNSCMDEnumZonesData() As Form1.MyListviewItemsStruct
    Dim DNSCMDZoneInfoDataPath As Form1.MyListviewItemsStruct


    ' Count must equal the number of filled slots: 17 gives ReDim an upper bound of 16, i.e. slots
    ' 0 to 16. Adding a filter means raising Count first, or the new With block indexes past the
    ' end of the array and throws.
    DNSCMDZoneInfoDataPath.Count = 17
    ReDim DNSCMDZoneInfoDataPath.Item(DNSCMDZoneInfoDataPath.Count - 1)
    DNSCMDZoneInfoDataPath.ExtractDataOfSelectedItemOnly = False
    DNSCMDZoneInfoDataPath.IsEndOfBranch = True     'Meaning the end branch is already reached. No more sub-branches. Proceed to DNSCmd parameters for configuration
    DNSCMDZoneInfoDataPath.CurrentlySelectedItem = -1   'Special variable, deselect item in listview
    DNSCMDZoneInfoDataPath.ParentName = "DNSCMD /EnumZones"
    '/* Inherit the Server Shared Switch Data -start -- */
    'Inherit SrvName </ServerName> parameter
    DNSCMDZoneInfoDataPath.Item(0) = InitializeDNSCMDServerSharedSwitchData()

        'Continue normal code below...
    With DNSCMDZoneInfoDataPath.Item(1)
        ' Index repeats the array position. The SyntaxID values in this list run four above it,
        ' from 5 for slot 1 to 20 for the help slot 16.
        .Index = 1  'Item on the second row
        .NameText = "ListPrimaryZones"
        .Switch = "/primary"
        .InputControlType = 2
        ' Slots 1 to 10, the zone-type filters, use colour group 1, while slots 11 to 15, the
        ' directory-partition filters, use group 2, so the two families get different backgrounds.
        .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        .SyntaxID = 5
    End With

    With DNSCMDZoneInfoDataPath.Item(2)
        .Index = 2
        .NameText = "ListSecondaryZones"
        .Switch = "/secondary"
        .InputControlType = 2
        .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        .SyntaxID = 6
    End With


    With DNSCMDZoneInfoDataPath.Item(3)
        .Index = 3
        .NameText = "ListConditionalForwardingZones"
        .Switch = "/forwarder"
        .InputControlType = 2
        .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        .SyntaxID = 7
    End With

    With DNSCMDZoneInfoDataPath.Item(4)
        .Index = 4
        .NameText = "ListStubZones"
        .Switch = "/stub"
        .InputControlType = 2
        .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        .SyntaxID = 8
    End With

    With DNSCMDZoneInfoDataPath.Item(5)
        .Index = 5
        .NameText = "ListCacheZone"
        .Switch = "/cache"
        .InputControlType = 2
        .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        .SyntaxID = 9
    End With

    With DNSCMDZoneInfoDataPath.Item(6)
        .Index = 6
        .NameText = "ListAutoCreatedZones"
        .Switch = "/auto-created"
        .InputControlType = 2
        .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        .SyntaxID = 10
    End With

    With DNSCMDZoneInfoDataPath.Item(7)
        .Index = 7
        .NameText = "ListForwardLookupZones"
        .Switch = "/forward"
        .InputControlType = 2
        .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        .SyntaxID = 11
    End With

    With DNSCMDZoneInfoDataPath.Item(8)
        .Index = 8
        .NameText = "ListReverseLookupZones"
        .Switch = "/reverse"
        .InputControlType = 2
        .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        .SyntaxID = 12
    End With

    With DNSCMDZoneInfoDataPath.Item(9)
        .Index = 9
        .NameText = "ListDS-IntegratedZones"
        .Switch = "/ds"
        .InputControlType = 2
        .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        .SyntaxID = 13
    End With

    With DNSCMDZoneInfoDataPath.Item(10)
        .Index = 10
        .NameText = "ListFile-BackedZones"
        .Switch = "/file"
        .InputControlType = 2
        .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        .SyntaxID = 14
    End With

    With DNSCMDZoneInfoDataPath.Item(11)
        .Index = 11
        .NameText = "ListZonesInDomainDirectoryPartition"
        .Switch = "/domaindirectorypartition"
        .InputControlType = 2
        .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
        .SyntaxID = 15
    End With

    With DNSCMDZoneInfoDataPath.Item(12)
        .Index = 12
        .NameText = "ListZonesInForestDirectoryPartition"
        .Switch = "/forestdirectorypartition"
        .InputControlType = 2
        .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
        .SyntaxID = 16
    End With

    With DNSCMDZoneInfoDataPath.Item(13)
        .Index = 13
        .NameText = "ListZonesInUser-DefinedDirectoryPartitions"
        .Switch = "/customdirectorypartition"
        .InputControlType = 2
        .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
        .SyntaxID = 17
    End With

    With DNSCMDZoneInfoDataPath.Item(14)
        .Index = 14
        .NameText = "ListZonesInLegacyDirectoryPartition"
        .Switch = "/legacydirectorypartition"
        .InputControlType = 2
        .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
        .SyntaxID = 18
    End With

    With DNSCMDZoneInfoDataPath.Item(15)
        .Index = 15
        .NameText = "ListZonesInSpecificDirectoryPartition"
        .Switch = "/directorypartition"
        ' Differs from every other filter here: it uses InputControlType 1 instead of 2, and it is
        ' the only entry in this list with QuoteIfSpace set.
        .InputControlType = 1
        .QuoteIfSpace = True
        .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
        .SyntaxID = 19
    End With

    'HelpItem: This index is saved as a global structure so that this will be accessible for retrieval everytime
    With DNSCMDZoneInfoDataPath.Item(16)
        ' The help entry sets no InputControlType. IsHelpItem and ExecuteOnDBLClick mark it
        ' instead, and it takes the shared help colour rather than a group colour.
        .Index = 16
        .NameText = "Help"
        .Switch = "/?"
        .ExecuteOnDBLClick = True
        .PermanentBgColor = structures.globalHelpItemBackgroundColor_
        .IsHelpItem = True
        .SyntaxID = 20
    End With

    ' Each call rebuilds the list from scratch, since the module keeps no state of its own.
    Return DNSCMDZoneInfoDataPath
End Function
End Module
