' Builds the parameter list for the contact command node at path 1, 1, 1 of the shared global tree
' ADCommandsVirtualListviewTree_. It writes 27 entries into that node. The first is a required
' text box for the object names. Next come seventeen display checkboxes, then four connection text
' boxes, three mode checkboxes, a format combo box and a help entry. The node header (Count, leaf
' flag, selection state) is set before the array is sized and filled slot by slot.
Option Compare Text

Module DSGET_Contact_Declarations
    Public Function InitializeDSGetContact() As Form1.MyListviewItemsStruct
        ' The With target is a live node of the global tree, one level shallower than the computer
        ' node, which sits at 1, 1, 0, 0. Every assignment below changes that shared node in
        ' place.
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems
            ' Count must match the 27 slots created by ReDim .Item(26), since the upper bound 26
            ' plus slot 0 gives 27. If an entry is inserted, raise both values and shift each
            ' later Index.
            .Count = 27
            ' ExtractDataOfSelectedItemOnly is False, IsEndOfBranch is True and
            ' CurrentlySelectedItem is -1, so the node starts as a leaf with no entry selected.
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "DSGET Contact"
            ReDim .Item(26)
            ' Entry 0 has no Switch, so its text goes in as a positional value. QuoteIfSpace wraps
            ' values that contain spaces, and IsRequired marks it as the only entry that must be
            ' filled.
            With .Item(0)
                .NameText = "ContactDN(s)"
                ' In this file every SyntaxID equals Index plus 3. For example, Index 0 gives 3,
                ' Index 18 gives 21, and the help entry at Index 26 gives 29. Keep that offset
                ' when adding entries.
                .Index = 0
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 3
                .IsRequired = True
            End With

            ' Entries 1 to 17 are all checkboxes in colour group 2 with their own switch text and
            ' no QuoteIfSpace. A checkbox carries only its switch and no typed value, so there is
            ' nothing to quote.
            With .Item(1)
                .NameText = "DisplayDistinguishedNames"
                .Switch = "-dn"
                .Index = 1
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 4
            End With

            With .Item(2)
                .NameText = "DisplayFirstNames"
                .Switch = "-fn"
                .Index = 2
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 5
            End With

            With .Item(3)
                .NameText = "DisplayMiddleInitials"
                .Switch = "-mi"
                .Index = 3
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 6
            End With

            ' Index must equal the array slot for each entry. Here slot 4 has Index 4, so any
            ' reorder must renumber Index along with the slot.
            With .Item(4)
                .NameText = "DisplayLastNames"
                .Switch = "-ln"
                .Index = 4
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(5)
                .NameText = "DisplayDisplayNames"
                .Switch = "-display"
                .Index = 5
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 8
            End With

            With .Item(6)
                .NameText = "DisplayDescriptions"
                .Switch = "-desc"
                .Index = 6
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 9
            End With

            With .Item(7)
                .NameText = "DisplayOffices"
                .Switch = "-office"
                .Index = 7
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 10
            End With

            With .Item(8)
                .NameText = "DisplayPhoneNumbers"
                .Switch = "-tel"
                .Index = 8
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 11
            End With

            With .Item(9)
                .NameText = "DisplayEmails"
                .Switch = "-email"
                .Index = 9
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 12
            End With

            With .Item(10)
                .NameText = "DisplayHomePhones"
                .Switch = "-hometel"
                .Index = 10
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 13
            End With

            With .Item(11)
                .NameText = "DisplayPagerNumbers"
                .Switch = "-pager"
                .Index = 11
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 14
            End With

            With .Item(12)
                .NameText = "DisplayMobileNumbers"
                .Switch = "-mobile"
                .Index = 12
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 15
            End With

            With .Item(13)
                .NameText = "DisplayFaxNumbers"
                .Switch = "-fax"
                .Index = 13
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 16
            End With

            With .Item(14)
                .NameText = "DisplayIPPhones"
                .Switch = "-iptel"
                .Index = 14
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 17
            End With

            With .Item(15)
                .NameText = "DisplayTitles"
                .Switch = "-title"
                .Index = 15
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 18
            End With

            ' The display run ends at entry 17 (company). Entry 18 starts the connection group,
            ' which switches to colour group 4.
            With .Item(16)
                .NameText = "DisplayDepartments"
                .Switch = "-dept"
                .Index = 16
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 19
            End With

            With .Item(17)
                .NameText = "DisplayCompany"
                .Switch = "-company"
                .Index = 17
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 20
            End With

            ' Server and Domain point at each other through ExclusiveList. Each list is the other
            ' entry's switch followed by a dash, so renaming one switch means editing the other
            ' entry's list.
            With .Item(18)
                .NameText = "Server"
                .Switch = "-s"
                .Index = 18
                .InputControlType = InputControlTypeEnum.TextBox
                .ExclusiveList = "-d-"
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 21
            End With

            With .Item(19)
                .NameText = "Domain"
                .Switch = "-d"
                .Index = 19
                .InputControlType = InputControlTypeEnum.TextBox
                .ExclusiveList = "-s-"
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 22
            End With

            ' The user name and password text boxes keep QuoteIfSpace like the other text boxes.
            ' They have no ExclusiveList, so they can be combined with either Server or Domain.
            With .Item(20)
                .NameText = "RemoteUserName"
                .Switch = "-u"
                .Index = 20
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 23
            End With

            With .Item(21)
                .NameText = "RemotePassword"
                .Switch = "-p"
                .Index = 21
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 24
            End With

            ' The mode checkboxes use colour group 5 here, whereas the computer node colours the
            ' same three switches with group 2.
            With .Item(22)
                .NameText = "ContinuousMode"
                .Switch = "-c"
                .Index = 22
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_5_BackgroundColoR_
                .SyntaxID = 25
            End With

            With .Item(23)
                .NameText = "QuietMode"
                .Switch = "-q"
                .Index = 23
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_5_BackgroundColoR_
                .SyntaxID = 26
            End With

            With .Item(24)
                .NameText = "ListOutput"
                .Switch = "-l"
                .Index = 24
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_5_BackgroundColoR_
                .SyntaxID = 27
            End With

            ' This combo box has an empty Switch and ForceTextValueAsSwitch set to True. The
            ' switch text comes from the chosen ComboBoxItems entry, for example picking UCO gives
            ' -uco.
            With .Item(25)
                .NameText = "Input/OutputFormat"
                .Switch = ""
                .Index = 25
                .InputControlType = InputControlTypeEnum.ComboBox
                .ForceTextValueAsSwitch = True
                .PermanentBgColor = globalItemGroup_5_BackgroundColoR_
                .SyntaxID = 28
                With .ComboBoxItems
                    ' Three slots from ReDim .Item(2) match Count = 3. A fourth choice needs ReDim
                    ' .Item(3) and Count = 4.
                    ReDim .Item(2)
                    .Count = 3
                    .Item(0).NameText = "UC"
                    .Item(0).Switch = "-uc"
                    .Item(1).NameText = "UCO"
                    .Item(1).Switch = "-uco"
                    .Item(2).NameText = "UCI"
                    .Item(2).Switch = "-uci"
                End With

            End With

            ' The help entry has no InputControlType. It relies on IsHelpItem and
            ' ExecuteOnDBLClick, and takes the separate help background colour instead of a
            ' numbered group colour.
            With .Item(26)
                .NameText = "Help"
                .Switch = "/?"
                .Index = 26
                .IsHelpItem = True
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .SyntaxID = 29
            End With
        End With
    End Function
End Module
