' Builds the 25 parameter entries for the Contact branch of the DSMOD command tree and writes them
' straight into the shared ADCommandsVirtualListviewTree_ at path Item(1), then Item(2), then
' Item(1). Each entry pairs a label with the switch text it carries, plus colour, quoting and
' control-type settings. The list header fields are set first; then the entry array is replaced
' and filled slot by slot. InitializeDSMODData calls this only after allocating the array that
' holds the Contact node and after naming that node. Entries fall into colour groups: identity
' fields, contact details, connection options, output modes, then Help.
Option Compare Text
Module DSMOD_Contact_Declarations
#Region "Initialize DSMOD Contact"
    ''' <summary>
    ''' Works only by side effect on the global tree. Every write spells out the full path from the
    ''' tree root, so if the Contact node moves to another slot, each path in this function must
    ''' change with it.
    ''' </summary>
    Public Function InitializeDSMODContact() As Form1.MyListviewItemsStruct
        ' Count must agree with the array allocated below. A VB array bound of 24 gives 25 slots,
        ' indices 0 through 24, and each one is filled explicitly.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Count = 25
        ' Set False at this leaf level, the opposite of the DSMOD level above, which sets it True.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ' Marks this list as a leaf: its entries are parameters and none is given a sub-list,
        ' unlike the DSMOD level above, whose entries each get a child list.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.IsEndOfBranch = True
        ' -1 lies outside the 0..24 index range, so no entry starts out selected.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.CurrentlySelectedItem = -1
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.ParentName = "DSMOD Contact"
        ' Replaces any existing array, so a second call rebuilds the list from scratch instead of
        ' appending to it.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item = New Form1.MyListviewItemStruct(24) {}

        ' The DN entry is the only one marked IsRequired and the only free-text entry with no
        ' Switch, so its value has no switch text in front of it.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0) = New Form1.MyListviewItemStruct
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(0)
            .NameText = "ContactDN(s)"
            .Index = 0
            ' Entries 0 through 20 all use control type 1. The two flag entries 21 and 22 use 2,
            ' the format selector uses 4, and Help sets none.
            .InputControlType = 1%
            ' Group 1 colour covers entries 0..5, group 2 covers 6..16, group 3 covers 17..20 and
            ' group 4 covers 21..23. Help has its own colour.
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' QuoteIfSpace is set on every free-text entry from 0 to 20, but not on the two flags,
            ' the format selector or Help.
            .QuoteIfSpace = True
            ' SyntaxIDs run consecutively, one per entry, from 3 here to 27 for Help. The DSMOD
            ' level above uses 2 for each of its object-type nodes.
            .SyntaxID = 3%
            .IsRequired = True
        End With

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1) = New Form1.MyListviewItemStruct
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(1)
            .NameText = "FirstName"
            ' Switch holds the literal flag text tied to this entry, here -fn for the first name.
            .Switch = "-fn"
            ' Index always equals the array slot the entry is stored in. When inserting or
            ' reordering entries, keep Index, Count, the array bound and the SyntaxID run in step.
            .Index = 1
            .InputControlType = 1%
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 4%
        End With

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(2) = New Form1.MyListviewItemStruct
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(2)
            .NameText = "MiddleInitial"
            .Switch = "-mi"
            .Index = 2
            .InputControlType = 1%
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 5%
        End With

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3) = New Form1.MyListviewItemStruct
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(3)
            .NameText = "LastName"
            .Switch = "-ln"
            .Index = 3
            .InputControlType = 1%
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 6%
        End With

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(4) = New Form1.MyListviewItemStruct
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(4)
            .NameText = "DisplayName"
            .Switch = "-display"
            .Index = 4
            .InputControlType = 1%
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 7%
        End With

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(5) = New Form1.MyListviewItemStruct
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(5)
            .NameText = "Description"
            .Switch = "-desc"
            .Index = 5
            .InputControlType = 1%
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 8%
        End With

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(6) = New Form1.MyListviewItemStruct
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(6)
            .NameText = "Office"
            .Switch = "-office"
            .Index = 6
            .InputControlType = 1%
            ' The colour changes to group 2 here, starting the block of office, phone, mail and
            ' organisation fields that runs through entry 16.
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 9%
        End With

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(7) = New Form1.MyListviewItemStruct
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(7)
            .NameText = "PhoneNumber"
            .Switch = "-tel"
            .Index = 7
            .InputControlType = 1%
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 10%
        End With

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(8) = New Form1.MyListviewItemStruct
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(8)
            .NameText = "Email"
            .Switch = "-email"
            .Index = 8
            .InputControlType = 1%
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 11%
        End With

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(9) = New Form1.MyListviewItemStruct
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(9)
            .NameText = "HomePhone"
            .Switch = "-hometel"
            .Index = 9
            .InputControlType = 1%
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 12%
        End With

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(10) = New Form1.MyListviewItemStruct
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(10)
            .NameText = "PagerNumber"
            .Switch = "-pager"
            .Index = 10
            .InputControlType = 1%
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 13%
        End With

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(11) = New Form1.MyListviewItemStruct
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(11)
            .NameText = "CellPhoneNumber"
            .Switch = "-mobile"
            .Index = 11
            .InputControlType = 1%
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 14%
        End With

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(12) = New Form1.MyListviewItemStruct
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(12)
            .NameText = "FaxNumber"
            .Switch = "-fax"
            .Index = 12
            .InputControlType = 1%
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 15%
        End With

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(13) = New Form1.MyListviewItemStruct
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(13)
            .NameText = "IPPhoneNumber"
            .Switch = "-iptel"
            .Index = 13
            .InputControlType = 1%
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 16%
        End With

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(14) = New Form1.MyListviewItemStruct
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(14)
            .NameText = "Title"
            .Switch = "-title"
            .Index = 14
            .InputControlType = 1%
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 17%
        End With

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(15) = New Form1.MyListviewItemStruct
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(15)
            .NameText = "Department"
            .Switch = "-dept"
            .Index = 15
            .InputControlType = 1%
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 18%
        End With

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(16) = New Form1.MyListviewItemStruct
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(16)
            .NameText = "Company"
            .Switch = "-company"
            .Index = 16
            .InputControlType = 1%
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 19%
        End With

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(17) = New Form1.MyListviewItemStruct
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(17)
            .NameText = "Server"
            .Switch = "-s"
            .Index = 17
            .InputControlType = 1%
            ' ExclusiveList holds the other entry's switch text followed by a dash, so -d becomes
            ' -d-. Server lists Domain's switch and Domain lists Server's, so each points at the
            ' other.
            .ExclusiveList = "-d-"
            ' Group 3 colour covers the connection entries 17..20: server, domain, remote user
            ' name and remote password.
            .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 20%
        End With

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(18) = New Form1.MyListviewItemStruct
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(18)
            .NameText = "Domain"
            .Switch = "-d"
            .Index = 18
            .InputControlType = 1%
            .ExclusiveList = "-s-"
            .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 21%
        End With

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(19) = New Form1.MyListviewItemStruct
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(19)
            .NameText = "RemoteUserName"
            .Switch = "-u"
            .Index = 19
            .InputControlType = 1%
            .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 22%
        End With

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(20) = New Form1.MyListviewItemStruct
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(20)
            .NameText = "RemotePassword"
            .Switch = "-p"
            .Index = 20
            .InputControlType = 1%
            .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            .QuoteIfSpace = True
            .SyntaxID = 23%
        End With

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(21) = New Form1.MyListviewItemStruct
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(21)
            .NameText = "ContinuousMode"
            .Switch = "-c"
            .Index = 21
            ' Only ContinuousMode and QuietMode use control type 2. Neither sets QuoteIfSpace, and
            ' each carries just its switch text.
            .InputControlType = 2%
            .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
            .SyntaxID = 24%
        End With

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(22) = New Form1.MyListviewItemStruct
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(22)
            .NameText = "QuietMode"
            .Switch = "-q"
            .Index = 22
            .InputControlType = 2%
            .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
            .SyntaxID = 25%
        End With

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(23) = New Form1.MyListviewItemStruct
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(23)
            .NameText = "Input/OutputFormat"
            ' There is no Switch on this entry. ForceTextValueAsSwitch is set instead, and the
            ' only switch text for it lies in the three combo items below.
            .Index = 23
            .InputControlType = 4%
            .ForceTextValueAsSwitch = True
            .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
            .SyntaxID = 26%
            ' A bound of 2 gives three slots, which matches Count = 3 on the next line. Items 0..2
            ' are filled in the order UC, UCO, UCI, each with its own dash switch.
            .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(2) {}
            .ComboBoxItems.Count = 3
            .ComboBoxItems.Item(0).NameText = "UC"
            .ComboBoxItems.Item(0).Switch = "-uc"
            .ComboBoxItems.Item(1).NameText = "UCO"
            .ComboBoxItems.Item(1).Switch = "-uco"
            .ComboBoxItems.Item(2).NameText = "UCI"
            .ComboBoxItems.Item(2).Switch = "-uci"
        End With

        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(24) = New Form1.MyListviewItemStruct
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems.Item(24)
            .NameText = "Help"
            .Switch = "/?"
            .Index = 24
            ' Help is the only entry with ExecuteOnDBLClick and IsHelpItem set. It sets no
            ' InputControlType and no QuoteIfSpace, and its switch is /? rather than a dash flag.
            .ExecuteOnDBLClick = True
            .IsHelpItem = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            ' 27 closes the run begun at 3: 25 entries give 3 + 24 = 27.
            .SyntaxID = 27%
        End With

    End Function
#End Region

End Module
