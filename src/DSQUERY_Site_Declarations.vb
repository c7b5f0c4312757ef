' Builds the option list for the "DSQUERY Site" entry in the shared command tree, at
' ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(5), the
' sibling slot just after the Server entry. It writes the list header, allocates a 13-slot item
' array, and fills every slot in order from locally built items, each item's Index equal to the
' slot it lands in. Compared with the Server list, only Name and Description act as query filters
' before the shared connection, mode, limit, format and help options. The parent levels must
' already exist before the call.
Option Compare Text

Imports CommandXpress.Form1
Imports CommandXpress.ADCommandsDeclarationsModule
Imports CommandXpress.structures

Module DSQUERY_Site_Declarations
    ''' <summary>
    ''' Like the Server initializer, it updates the global tree directly; only slot 5 of the parent
    ''' list is touched.
    ''' </summary>
    Public Function  InitializeDSQUERYSite() As MyListviewItemsStruct

        ' Count 13 must match the array allocated below with upper bound 12, since indices 0..12
        ' make 13 slots.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.Count = 13
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.IsEndOfBranch = True
        ' -1 marks that none of the 13 options starts selected, as no slot index is negative.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.CurrentlySelectedItem = -1
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.ParentName = "DSQUERY Site"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.Item = New MyListviewItemStruct(12) {}

        Dim outputFormatItem As MyListviewItemStruct
        ' SyntaxIDs in this list run 3 through 15, each again 3 above the item's Index, so Site
        ' and Server reuse the same numbers for different options.
        With outputFormatItem
            .NameText = "OutputFormat"
            .Switch = "-o"
            .Index = 0
            .InputControlType = 4
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 3
            ' Two combo slots from bound 1, matching Count = 2, each holding a bare word that
            ' follows the "-o" switch.
            .ComboBoxItems.Item = New MyComboBoxItemStruct(1) {}
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item(0).NameText = "Distinguished Name"
            .ComboBoxItems.Item(0).Switch = "dn"
            .ComboBoxItems.Item(1).NameText = "Relative Distinguished Name"
            .ComboBoxItems.Item(1).Switch = "rdn"
        End With
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.Item(0) = outputFormatItem

        Dim nameItem As MyListviewItemStruct
        ' Name takes the slot the Server list gives to ForestWide, so slot numbers mean different
        ' options in the two lists.
        With nameItem
            .NameText = "Name"
            .Switch = "-name"
            .Index = 1
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 4
        End With
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.Item(1) = nameItem

        Dim descriptionItem As MyListviewItemStruct
        With descriptionItem
            .NameText = "Description"
            .Switch = "-desc"
            .Index = 2
            .InputControlType = 1
            .QuoteIfSpace = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 5
        End With
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.Item(2) = descriptionItem

        Dim serverItem As MyListviewItemStruct
        ' Server and Domain point at each other through ExclusiveList ("-d-" here, "-s-" on
        ' Domain), the same pairing as in the Server list, now at slots 3 and 4.
        With serverItem
            .NameText = "Server"
            .Switch = "-s"
            .Index = 3
            .InputControlType = 1
            .ExclusiveList = "-d-"
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 6
        End With
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.Item(3) = serverItem

        Dim domainItem As MyListviewItemStruct
        With domainItem
            .NameText = "Domain"
            .Switch = "-d"
            .Index = 4
            .InputControlType = 1
            .ExclusiveList = "-s-"
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 7
        End With
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.Item(4) = domainItem

        Dim remoteUserNameItem As MyListviewItemStruct
        ' RemoteUserName and RemotePassword keep colour group 2 with Server and Domain, grouping
        ' the four connection items at slots 3 to 6.
        With remoteUserNameItem
            .NameText = "RemoteUserName"
            .Switch = "-u"
            .Index = 5
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 8
        End With
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.Item(5) = remoteUserNameItem

        Dim remotePasswordItem As MyListviewItemStruct
        With remotePasswordItem
            .NameText = "RemotePassword"
            .Switch = "-p"
            .Index = 6
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 9
        End With
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.Item(6) = remotePasswordItem

        Dim quietModeItem As MyListviewItemStruct
        ' QuietMode, UseRecursion/Referrals and UseGlobalCatalog at slots 7 to 9 are the type 2
        ' items here, each with no combo list and no QuoteIfSpace.
        With quietModeItem
            .NameText = "QuietMode"
            .Switch = "-q"
            .Index = 7
            .InputControlType = 2
            .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            .SyntaxID = 10
        End With
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.Item(7) = quietModeItem

        Dim useRecursionItem As MyListviewItemStruct
        With useRecursionItem
            .NameText = "UseRecursion/Referrals"
            .Switch = "-r"
            .Index = 8
            .InputControlType = 2
            .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            .SyntaxID = 11
        End With
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.Item(8) = useRecursionItem

        Dim useGlobalCatalogItem As MyListviewItemStruct
        With useGlobalCatalogItem
            .NameText = "UseGlobalCatalog"
            .Switch = "-gc"
            .Index = 9
            .InputControlType = 2
            .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            .SyntaxID = 12
        End With
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.Item(9) = useGlobalCatalogItem

        Dim resultLimitItem As MyListviewItemStruct
        ' ResultLimit stays alone in colour group 4 and takes a quoted text value like the other
        ' type 1 items.
        With resultLimitItem
            .NameText = "ResultLimit"
            .Switch = "-limit"
            .Index = 10
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 13
        End With
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.Item(10) = resultLimitItem

        Dim inputOutputFormatItem As MyListviewItemStruct
        With inputOutputFormatItem
            .NameText = "Input/OutputFormat"
            ' The empty Switch relies on ForceTextValueAsSwitch, with the full switch coming from
            ' the chosen combo entry; bound 2 below gives three slots for Count = 3.
            .Switch = ""
            .Index = 11
            .InputControlType = 4
            .ForceTextValueAsSwitch = True
            .PermanentBgColor = globalItemGroup_5_BackgroundColoR_
            .SyntaxID = 14
            .ComboBoxItems.Item = New MyComboBoxItemStruct(2) {}
            .ComboBoxItems.Count = 3
            .ComboBoxItems.Item(0).NameText = "UC"
            .ComboBoxItems.Item(0).Switch = "-uc"
            .ComboBoxItems.Item(1).NameText = "UCO"
            .ComboBoxItems.Item(1).Switch = "-uco"
            .ComboBoxItems.Item(2).NameText = "UCI"
            .ComboBoxItems.Item(2).Switch = "-uci"
        End With
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.Item(11) = inputOutputFormatItem

        Dim helpItem As MyListviewItemStruct
        ' The help item sits in the last slot, 12, which completes the 13-slot array, and it
        ' relies on ExecuteOnDBLClick and IsHelpItem instead of an input control type.
        With helpItem
            .NameText = "Help"
            .Switch = "/?"
            .Index = 12
            .ExecuteOnDBLClick = True
            .IsHelpItem = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .SyntaxID = 15
        End With
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems.Item(12) = helpItem

    End Function
End Module
