' Describes the options of two "DSGET Server" command forms as entries in the shared tree
' ADCommandsVirtualListviewTree_. Each function fills one leaf node under Item(1) > Item(1) >
' Item(4): Item(0) gets the general form with 15 entries, and Item(1) gets the top-object-owner
' form with 11. Each function first sets the node's header fields, then allocates a new item
' array, then fills each slot with a With block. The intermediate nodes on that path must already
' exist, and Item(4) must have at least two sub-items, or the chained Item lookups fail before
' anything is written.
Option Compare Text

Imports CommandXpress.Form1

Module DSGET_Server_DomainController_Declarations

    ''' <summary>
    ''' Fills node Item(0) under the DSGET Server branch and marks it as an end of branch, so its
    ''' entries are leaf options rather than further sub-menus.
    ''' </summary>
    Public Function InitializeDSGETServerDomainController() As MyListviewItemsStruct
        ' Count must equal the length of the array allocated below: upper bound 14 gives 15 slots,
        ' indices 0 to 14. Changing one without the other leaves the two out of step.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Count = 15
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.IsEndOfBranch = True
        ' Valid indices start at 0, so -1 means no entry starts out selected.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = -1
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.ParentName = "DSGET Server"
        ' This assigns a new array of default-valued structs, so a repeat call discards any
        ' earlier entries and values rather than merging with them.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item = New MyListviewItemStruct(14) {}

        ' Slot 0 sets no Switch and is the only entry in this node marked IsRequired; it takes
        ' typed text (input type 1) and uses colour group 1.
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(0)
            .NameText = "ServerDN(s)"
            ' Index repeats the slot number. Inserting or removing an entry means renumbering
            ' Index for every later slot.
            .Index = 0
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .QuoteIfSpace = True
            ' SyntaxID rises by one per slot in this node, from 4 at slot 0 to 18 at slot 14. Any
            ' inserted entry shifts every later ID.
            .SyntaxID = 4
            .IsRequired = True
        End With

        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(1)
            .NameText = "DisplayDNs"
            .Switch = "-dn"
            .Index = 1
            ' Input type 2 here covers the bare on/off flags, and none of them set QuoteIfSpace.
            ' Every type 1 entry in this file does set QuoteIfSpace, because it carries typed
            ' text.
            .InputControlType = 2
            ' Slots 1 to 5 share colour group 3 and form the display-flag block of this node.
            .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            .SyntaxID = 5
        End With

        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(2)
            .NameText = "DisplayDescriptions"
            .Switch = "-desc"
            .Index = 2
            .InputControlType = 2
            .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            .SyntaxID = 6
        End With

        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(3)
            .NameText = "DisplayDNSNames"
            .Switch = "-dnsname"
            .Index = 3
            .InputControlType = 2
            .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            .SyntaxID = 7
        End With

        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(4)
            .NameText = "DisplaySiteNames"
            .Switch = "-site"
            .Index = 4
            .InputControlType = 2
            .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            .SyntaxID = 8
        End With

        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(5)
            .NameText = "DisplayGlobalCatalog"
            .Switch = "-isgc"
            .Index = 5
            .InputControlType = 2
            .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            .SyntaxID = 9
        End With

        ' Slots 6 to 9 share colour group 4 and hold the server, domain and remote credential
        ' entries.
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(6)
            .NameText = "Server"
            .Switch = "-s"
            .Index = 6
            .InputControlType = 1
            ' ExclusiveList names the other entry's switch wrapped in hyphens. Server lists "-d-"
            ' and Domain lists "-s-", so each names the other.
            .ExclusiveList = "-d-"
            .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 10
        End With

        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(7)
            .NameText = "Domain"
            .Switch = "-d"
            .Index = 7
            .InputControlType = 1
            ' The mirror of Server's "-d-" entry; the pair must be edited together to stay
            ' symmetric.
            .ExclusiveList = "-s-"
            .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 11
        End With

        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(8)
            .NameText = "RemoteUserName"
            .Switch = "-u"
            .Index = 8
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 12
        End With

        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(9)
            .NameText = "RemotePassword"
            .Switch = "-p"
            .Index = 9
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 13
        End With

        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(10)
            .NameText = "ContinuousMode"
            .Switch = "-c"
            .Index = 10
            .InputControlType = 2
            ' Slots 10 to 13 share colour group 2 and hold the output-mode entries.
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 14
        End With

        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(11)
            .NameText = "QuietMode"
            .Switch = "-q"
            .Index = 11
            .InputControlType = 2
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 15
        End With

        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(12)
            .NameText = "ListOutput"
            .Switch = "-l"
            .Index = 12
            .InputControlType = 2
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 16
        End With

        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(13)
            .NameText = "Input/OutputFormat"
            .Switch = ""
            .Index = 13
            ' Input type 4 has an empty Switch and sets ForceTextValueAsSwitch. Each choice below
            ' therefore carries its own switch text: picking "UCO" gives "-uco".
            .InputControlType = 4
            .ForceTextValueAsSwitch = True
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 17
            ' ReDim with upper bound 2 makes three entries, matching Count = 3. Because it has no
            ' Preserve, any earlier choices are dropped.
            ReDim .ComboBoxItems.Item(2)
            .ComboBoxItems.Count = 3
            .ComboBoxItems.Item(0).NameText = "UC"
            .ComboBoxItems.Item(0).Switch = "-uc"
            .ComboBoxItems.Item(1).NameText = "UCO"
            .ComboBoxItems.Item(1).Switch = "-uco"
            .ComboBoxItems.Item(2).NameText = "UCI"
            .ComboBoxItems.Item(2).Switch = "-uci"
        End With

        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(0).SubListviewItems.Item(14)
            ' The help entry sets no InputControlType, so it keeps the default value 0. It is the
            ' only entry in this node with ExecuteOnDBLClick and IsHelpItem set, and it uses its
            ' own colour.
            .NameText = "Help"
            .Switch = "/?"
            .Index = 14
            .ExecuteOnDBLClick = True
            .IsHelpItem = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .SyntaxID = 18
        End With
    End Function
End Module

Module DSGET_Server_topobjowner_Declarations
    ''' <summary>
    ''' Fills sibling node Item(1) the same way. It holds 11 entries: the required DN slot, one
    ''' top-object-owner entry, the same connection and output entries as Item(0), and help.
    ''' </summary>
    Public Function InitializeDSGETServerTopObjOwner() As MyListviewItemsStruct
        ' Count = 11 pairs with the array upper bound of 10 allocated below.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Count = 11
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.IsEndOfBranch = True
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.CurrentlySelectedItem = -1
        ' ParentName is the same text as in the Item(0) node, so both forms sit under one "DSGET
        ' Server" heading.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.ParentName = "DSGET Server"
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item = New MyListviewItemStruct(10) {}

        ' Slot 0 repeats the required DN entry of the first node, with the same text, input type,
        ' colour group 1 and SyntaxID 4.
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0)
            .NameText = "ServerDN(s)"
            .Index = 0
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 4
            .IsRequired = True
        End With

        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1)
            ' Unlike the display entries of the first node, which are bare flags, this entry takes
            ' typed text (input type 1) with QuoteIfSpace. It alone uses colour group 5.
            .NameText = "DisplayTopObjOwners"
            .Switch = "-topobjowner"
            .Index = 1
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_5_BackgroundColoR_
            .QuoteIfSpace = True
            ' SyntaxID restarts at 4 in this node and runs to 14 at slot 10, so the numbers are
            ' unique only within one node, not across both.
            .SyntaxID = 5
        End With

        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(2)
            .NameText = "Server"
            .Switch = "-s"
            .Index = 2
            .InputControlType = 1
            ' Same mutual exclusion as in the first node: "-d-" here and "-s-" on the Domain slot
            ' that follows.
            .ExclusiveList = "-d-"
            .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 6
        End With

        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3)
            .NameText = "Domain"
            .Switch = "-d"
            .Index = 3
            .InputControlType = 1
            .ExclusiveList = "-s-"
            .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 7
        End With

        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(4)
            .NameText = "RemoteUserName"
            .Switch = "-u"
            .Index = 4
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 8
        End With

        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(5)
            .NameText = "RemotePassword"
            .Switch = "-p"
            .Index = 5
            .InputControlType = 1
            .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 9
        End With

        ' Slots 6 to 9 repeat the output-mode entries of slots 10 to 13 in the first node,
        ' differing only in Index and SyntaxID.
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(6)
            .NameText = "ContinuousMode"
            .Switch = "-c"
            .Index = 6
            .InputControlType = 2
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 10
        End With

        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(7)
            .NameText = "QuietMode"
            .Switch = "-q"
            .Index = 7
            .InputControlType = 2
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 11
        End With

        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(8)
            .NameText = "ListOutput"
            .Switch = "-l"
            .Index = 8
            .InputControlType = 2
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 12
        End With

        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(9)
            .NameText = "Input/OutputFormat"
            .Switch = ""
            .Index = 9
            .InputControlType = 4
            .ForceTextValueAsSwitch = True
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 13
            ' Three choices again, matching Count = 3. ReDim without Preserve replaces whatever
            ' array the slot held before.
            ReDim .ComboBoxItems.Item(2)
            .ComboBoxItems.Count = 3
            .ComboBoxItems.Item(0).NameText = "UC"
            .ComboBoxItems.Item(0).Switch = "-uc"
            .ComboBoxItems.Item(1).NameText = "UCO"
            .ComboBoxItems.Item(1).Switch = "-uco"
            .ComboBoxItems.Item(2).NameText = "UCI"
            .ComboBoxItems.Item(2).Switch = "-uci"
        End With

        ' The help entry is the last slot, index 10 of 10, so Count and the array bound both
        ' include it.
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(10)
            .NameText = "Help"
            .Switch = "/?"
            .Index = 10
            .ExecuteOnDBLClick = True
            .IsHelpItem = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .SyntaxID = 14
        End With
    End Function
End Module
