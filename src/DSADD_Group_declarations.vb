' Builds, through nested With blocks, one list of parameter entries for the DSADD Group command
' inside the global ADCommandsVirtualListviewTree_. Each entry pairs a display name with a
' command-line switch, the input control used to edit it, a background colour that groups related
' options, quoting and required flags, and a SyntaxID. The list header is set first, and Count
' must be assigned before the ReDim because the Item array is sized from it. Combo-box entries
' either get a nested list of choices or share the yesNoCombo_ list.
Option Compare Text

Module DSADD_Group_declarations
    ''' <summary>
    ''' Fills the DSADD Group branch of the shared command tree in place. It writes slot 2 under
    ''' ADCommandsVirtualListviewTree_(1).SubListviewItems(0); the OU list uses slot 3 and the Quota
    ''' list uses slot 4.
    ''' </summary>
    Public Function InitializeDSADDGroup() As Form1.MyListviewItemsStruct
        '/////////
        '/DSADD GROUP
        '/////////
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems
            ' Count drives the ReDim below. Item(.Count - 1) gives an upper bound of 13 and so
            ' slots 0 to 13, one per With block. Adding an entry means raising Count and giving
            ' the new entry the next Index.
            .Count = 14
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' -1 lies outside the 0 to 13 index range, so no entry starts out marked as selected.
            .CurrentlySelectedItem = -1
            .ParentName = "DSADD Group"
            ReDim .Item(.Count - 1)
            With .Item(0)
                ' GroupDN is the only entry in this list with no Switch assigned, and it is also
                ' the only one marked required.
                .NameText = "GroupDN"
                .Index = 0
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                ' SyntaxID runs three ahead of Index throughout this list: GroupDN at Index 0 gets
                ' 3, and Help at Index 13 gets 16.
                .SyntaxID = 3
                .IsRequired = True
            End With
            With .Item(1)
                .NameText = "SecurityGroup"
                .Switch = "-secgrp"
                .Index = 1
                .InputControlType = InputControlTypeEnum.ComboBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 4
                ' The choices come from the shared yesNoCombo_ list rather than from a nested list
                ' built here.
                .ComboBoxItems = yesNoCombo_
            End With
            With .Item(2)
                .NameText = "Scope"
                .Switch = "-scope"
                .Index = 2
                .InputControlType = InputControlTypeEnum.ComboBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 5
                With .ComboBoxItems
                    ' ReDim .Item(2) makes three slots, 0 to 2, matching the Count of 3 set next.
                    ' Each choice pairs a display name with a short letter stored as its Switch,
                    ' for example Universal with u.
                    ReDim .Item(2)
                    .Count = 3
                    .Item(0).NameText = "Domain Local"
                    .Item(0).Switch = "l"
                    .Item(1).NameText = "Global"
                    .Item(1).Switch = "g"
                    .Item(2).NameText = "Universal"
                    .Item(2).Switch = "u"
                End With
            End With

            With .Item(3)
                .NameText = "SamName"
                .Switch = "-samid"
                .Index = 3
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 6
            End With
            With .Item(4)
                .NameText = "Description"
                .Switch = "-desc"
                .Index = 4
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 7
            End With
            With .Item(5)
                .NameText = "GroupMembership"
                .Switch = "-memberof"
                .Index = 5
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 8
            End With

            With .Item(6)
                .NameText = "Members"
                .Switch = "-members"
                .Index = 6
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 9
            End With

            With .Item(7)
                .NameText = "Server"
                .Switch = "-s"
                .Index = 7
                .InputControlType = InputControlTypeEnum.TextBox
                ' Server and Domain name each other in ExclusiveList, each as the other's switch
                ' wrapped in hyphens, which declares the pair mutually exclusive.
                .ExclusiveList = "-d-"

                ' Background colour marks option groups: entries 0 to 6 use group 1, the
                ' connection options 7 to 10 use group 2, QuietMode and the format list use group
                ' 3, and Help has its own colour.
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 10
            End With

            With .Item(8)
                .NameText = "Domain"
                .Switch = "-d"
                .Index = 8
                .InputControlType = InputControlTypeEnum.TextBox
                .ExclusiveList = "-s-"
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 11
            End With
            With .Item(9)
                .NameText = "UserName"
                .Switch = "-u"
                .Index = 9
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 12
            End With
            With .Item(10)
                .NameText = "Password"
                .Switch = "-p"
                .Index = 10
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 13
            End With
            With .Item(11)
                .NameText = "QuietMode"
                .Switch = "-q"
                .Index = 11
                ' Unlike the text entries, this CheckBox is left without QuoteIfSpace.
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
                .SyntaxID = 14
            End With
            With .Item(12)
                .NameText = "Input/OutputFormat"
                ' This entry's own Switch is empty. The flags live in the Switch of each combo
                ' choice below (-uc, -uco and -uci), and ForceTextValueAsSwitch is set on the
                ' entry.
                .Switch = ""
                .Index = 12
                .InputControlType = InputControlTypeEnum.ComboBox
                .ForceTextValueAsSwitch = True
                .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
                .SyntaxID = 15
                With .ComboBoxItems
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
            With .Item(13)
                .NameText = "Help"
                .Switch = "/?"
                .Index = 13
                ' Help is the only entry in this list with no InputControlType.
                .ExecuteOnDBLClick = True
                .IsHelpItem = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .SyntaxID = 16
            End With
        End With

    End Function

End Module
