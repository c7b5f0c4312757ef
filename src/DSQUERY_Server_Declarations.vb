' Builds the option list for the "DSQUERY Server" entry in the shared command tree, at
' ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(4), by
' writing into that tree in place. The function sets the node's list header, allocates an 18-slot
' item array, then fills each slot from a local item built in a With block. Each item carries a
' display name, the switch text to emit, an input control type, a background colour group and a
' SyntaxID, plus a combo list where a value must be picked. The parent levels of the path must
' already be allocated before this runs, or the indexing fails. Option Compare Text makes string
' comparisons in this module case-insensitive.
Option Compare Text

Imports CommandXpress.Form1
Imports CommandXpress.ADCommandsDeclarationsModule
Imports CommandXpress.structures

Module DSQUERY_Server_Declarations
    ''' <summary>
    ''' Works entirely through the global tree rather than through its own return value, so a caller
    ''' relies on the side effects on slot 4 of the parent list.
    ''' </summary>
    Public Function  InitializeDSQUERYServer() As MyListviewItemsStruct

        ''Initialize the collection of commands for DSQUERY SERVER
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(4).SubListviewItems.Count = 18
        ' The header fields set here apply to the whole Server list, not to any single item.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(4).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(4).SubListviewItems.IsEndOfBranch = True
        ' Starts the selection at -1, a value no slot index takes, so no option begins selected.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(4).SubListviewItems.CurrentlySelectedItem = -1
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(4).SubListviewItems.ParentName = "DSQUERY Server"
        ' New MyListviewItemStruct(17) gives an upper bound of 17, so indices 0..17 form 18 slots,
        ' which must equal the Count of 18 set above or readers of Count would run past or stop
        ' short of the array.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(4).SubListviewItems.Item = New MyListviewItemStruct(17) {}

        Dim outputFormatItem As MyListviewItemStruct
        ' SyntaxID values run 3, 4, 5 ... 20 in slot order across this list, each one 3 above the
        ' item's Index.
        With outputFormatItem
            .NameText = "OutputFormat"
            .Switch = "-o"
            .Index = 0
            .InputControlType = 4
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 3
            ' Bound 1 gives two combo slots, matching Count = 2; the combo switches here are bare
            ' words ("dn", "rdn") that follow the item's own "-o" switch.
            .ComboBoxItems.Item = New MyComboBoxItemStruct(1) {}
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item(0).NameText = "Distinguished Name"
            .ComboBoxItems.Item(0).Switch = "dn"
            .ComboBoxItems.Item(1).NameText = "Relative Distinguished Name"
            .ComboBoxItems.Item(1).Switch = "rdn"
        End With
        ' The slot written always equals the item's .Index (0 here), and later items keep that
        ' pairing.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(4).SubListviewItems.Item(0) = outputFormatItem

        Dim forestWideItem As MyListviewItemStruct
        ' In this list every item with InputControlType 2 has a switch and no combo list or
        ' QuoteIfSpace, unlike the type 1 text items and the type 4 combo items.
        With forestWideItem
            .NameText = "ForestWide"
            .Switch = "-forest"
            .Index = 1
            .InputControlType = 2
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 4
        End With
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(4).SubListviewItems.Item(1) = forestWideItem

        Dim domainFilterItem As MyListviewItemStruct
        ' This is the "-domain" filter in colour group 1; a second item also named "Domain" sits
        ' at slot 9 with switch "-d", so NameText is not unique here and only Switch tells the two
        ' apart.
        With domainFilterItem
            .NameText = "Domain"
            .Switch = "-domain"
            .Index = 2
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 5
        End With
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(4).SubListviewItems.Item(2) = domainFilterItem

        Dim siteItem As MyListviewItemStruct
        With siteItem
            .NameText = "Site"
            .Switch = "-site"
            .Index = 3
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 6
        End With
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(4).SubListviewItems.Item(3) = siteItem

        Dim nameItem As MyListviewItemStruct
        With nameItem
            .NameText = "Name"
            .Switch = "-name"
            .Index = 4
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 7
        End With
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(4).SubListviewItems.Item(4) = nameItem

        Dim descriptionItem As MyListviewItemStruct
        With descriptionItem
            .NameText = "Description"
            .Switch = "-desc"
            .Index = 5
            .InputControlType = 1
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(4).SubListviewItems.Item(5) = descriptionItem

        Dim hasFsmoItem As MyListviewItemStruct
        With hasFsmoItem
            .NameText = "HasFSMO"
            .Switch = "-hasfsmo"
            .Index = 6
            .InputControlType = 4
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 9
            ' Bound 4 gives five slots, indices 0..4, matching Count = 5 for the five role choices
            ' listed below.
            .ComboBoxItems.Item = New MyComboBoxItemStruct(4) {}
            .ComboBoxItems.Count = 5
            .ComboBoxItems.Item(0).NameText = "Schema Master"
            .ComboBoxItems.Item(0).Switch = "schema"
            .ComboBoxItems.Item(1).NameText = "Domain Naming Master"
            .ComboBoxItems.Item(1).Switch = "name"
            .ComboBoxItems.Item(2).NameText = "Infrastructure Master"
            .ComboBoxItems.Item(2).Switch = "infr"
            .ComboBoxItems.Item(3).NameText = "Primary Domain Controller"
            .ComboBoxItems.Item(3).Switch = "pdc"
            .ComboBoxItems.Item(4).NameText = "Relative ID Master"
            .ComboBoxItems.Item(4).Switch = "rid"
        End With
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(4).SubListviewItems.Item(6) = hasFsmoItem

        Dim isGlobalCatalogServerItem As MyListviewItemStruct
        With isGlobalCatalogServerItem
            .NameText = "IsGlobalCatalogServer"
            .Switch = "-isgc"
            .Index = 7
            .InputControlType = 2
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 10
        End With
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(4).SubListviewItems.Item(7) = isGlobalCatalogServerItem

        Dim serverItem As MyListviewItemStruct
        ' From here the background moves to colour group 2, which covers the Server, Domain,
        ' RemoteUserName and RemotePassword items at slots 8 to 11.
        With serverItem
            .NameText = "Server"
            .Switch = "-s"
            .Index = 8
            .InputControlType = 1
            ' ExclusiveList holds the other item's switch wrapped in dashes: Server lists "-d-"
            ' and Domain below lists "-s-", so the pair name each other.
            .ExclusiveList = "-d-"
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 11
        End With
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(4).SubListviewItems.Item(8) = serverItem

        Dim domainItem As MyListviewItemStruct
        With domainItem
            .NameText = "Domain"
            .Switch = "-d"
            .Index = 9
            .InputControlType = 1
            ' Mirrors the Server item's "-d-" entry, keeping the exclusion symmetric between slots
            ' 8 and 9.
            .ExclusiveList = "-s-"
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 12
        End With
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(4).SubListviewItems.Item(9) = domainItem

        Dim remoteUserNameItem As MyListviewItemStruct
        With remoteUserNameItem
            .NameText = "RemoteUserName"
            .Switch = "-u"
            .Index = 10
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 13
        End With
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(4).SubListviewItems.Item(10) = remoteUserNameItem

        Dim remotePasswordItem As MyListviewItemStruct
        With remotePasswordItem
            .NameText = "RemotePassword"
            .Switch = "-p"
            .Index = 11
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 14
        End With
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(4).SubListviewItems.Item(11) = remotePasswordItem

        Dim quietModeItem As MyListviewItemStruct
        ' Colour group 3 holds the three value-less switches at slots 12 to 14: "-q", "-r" and
        ' "-gc".
        With quietModeItem
            .NameText = "QuietMode"
            .Switch = "-q"
            .Index = 12
            .InputControlType = 2
            .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            .SyntaxID = 15
        End With
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(4).SubListviewItems.Item(12) = quietModeItem

        Dim useRecursionItem As MyListviewItemStruct
        With useRecursionItem
            .NameText = "UseRecursion/Referrals"
            .Switch = "-r"
            .Index = 13
            .InputControlType = 2
            .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            .SyntaxID = 16
        End With
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(4).SubListviewItems.Item(13) = useRecursionItem

        Dim useGlobalCatalogItem As MyListviewItemStruct
        With useGlobalCatalogItem
            .NameText = "UseGlobalCatalog"
            .Switch = "-gc"
            .Index = 14
            .InputControlType = 2
            .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            .SyntaxID = 17
        End With
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(4).SubListviewItems.Item(14) = useGlobalCatalogItem

        Dim resultLimitItem As MyListviewItemStruct
        ' Set apart as the only item in colour group 4, while still using the text input type 1
        ' and QuoteIfSpace like the other value items.
        With resultLimitItem
            .NameText = "ResultLimit"
            .Switch = "-limit"
            .Index = 15
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 18
        End With
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(4).SubListviewItems.Item(15) = resultLimitItem

        Dim inputOutputFormatItem As MyListviewItemStruct
        With inputOutputFormatItem
            .NameText = "Input/OutputFormat"
            ' Switch is empty because the chosen combo entry supplies the whole switch;
            ' ForceTextValueAsSwitch marks that case, and the combo switches carry their own
            ' leading dash ("-uc", "-uco", "-uci").
            .Switch = ""
            .Index = 16
            .InputControlType = 4
            .ForceTextValueAsSwitch = True
            .PermanentBgColor = globalItemGroup_5_BackgroundColoR_
            .SyntaxID = 19
            .ComboBoxItems.Item = New MyComboBoxItemStruct(2) {}
            .ComboBoxItems.Count = 3
            .ComboBoxItems.Item(0).NameText = "UC"
            .ComboBoxItems.Item(0).Switch = "-uc"
            .ComboBoxItems.Item(1).NameText = "UCO"
            .ComboBoxItems.Item(1).Switch = "-uco"
            .ComboBoxItems.Item(2).NameText = "UCI"
            .ComboBoxItems.Item(2).Switch = "-uci"
        End With
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(4).SubListviewItems.Item(16) = inputOutputFormatItem

        Dim helpItem As MyListviewItemStruct
        ' The help item sets no InputControlType and uses its own help background colour;
        ' ExecuteOnDBLClick and IsHelpItem are the only item flags set on it.
        With helpItem
            .NameText = "Help"
            .Switch = "/?"
            .Index = 17
            .ExecuteOnDBLClick = True
            .IsHelpItem = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .SyntaxID = 20
        End With
        ' Slot 17 is the last index of the 18-slot array, so after this line every slot of the
        ' Server list has been filled.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(4).SubListviewItems.Item(17) = helpItem

    End Function
End Module
