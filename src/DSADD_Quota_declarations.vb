' Declares the twelve parameter entries of the DSADD Quota command in the global
' ADCommandsVirtualListviewTree_, written in place with nested With blocks. Every entry combines a
' display name, a switch, an input control, a colour group, quoting and required flags, and a
' SyntaxID. Header fields are set before the ReDim, which sizes the Item array from Count. The
' format entry has its own three-choice combo list, while Help sits in the last slot.
Option Compare Text
Module DSADD_Quota_declarations
    Public Function InitializeDSADDQuota() As Form1.MyListviewItemsStruct
        '/////////
        '/DSADD QUOTA
        '/////////
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(4).SubListviewItems

            ' Twelve entries means the ReDim below gives slots 0 to 11, with Help at Index 11.
            .Count = 12
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "DSADD Quota"
            ReDim .Item(.Count - 1)
            With .Item(0)
                ' Unlike the switchless first entries of the Group and OU lists, PartitionDN has
                ' its own -part switch.
                .NameText = "PartitionDN"
                .Switch = "-part"
                .Index = 0
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                ' SyntaxID is Index plus three for each entry, running from 3 here to 14 on Help.
                .SyntaxID = 3
                ' Three entries are required here: PartitionDN, AccountName and QuotaLimit.
                ' RelativeDN and Description are optional.
                .IsRequired = True
            End With
            With .Item(1)
                .NameText = "RelativeDN"
                .Switch = "-rdn"
                .Index = 1
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 4
            End With
            With .Item(2)
                .NameText = "AccountName"
                .Switch = "-acct"
                .Index = 2
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 5
                .IsRequired = True
            End With
            With .Item(3)
                .NameText = "QuotaLimit"
                .Switch = "-qlimit"
                .Index = 3
                ' QuotaLimit is a plain TextBox, and nothing in this declaration restricts it to a
                ' number.
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 6
                .IsRequired = True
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
                .NameText = "Server"
                .Switch = "-s"
                .Index = 5
                .InputControlType = InputControlTypeEnum.TextBox
                ' Server and Domain exclude each other, each listing the other's switch between
                ' hyphens.
                .ExclusiveList = "-d-"

                ' Connection options 5 to 8 share colour group 4. Entries 0 to 4 use group 1, and
                ' QuietMode and the format list use group 5.
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 8
            End With

            With .Item(6)
                .NameText = "Domain"
                .Switch = "-d"
                .Index = 6
                .InputControlType = InputControlTypeEnum.TextBox
                .ExclusiveList = "-s-"
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 9
            End With
            With .Item(7)
                ' Named RemoteUserName here, but it carries the same -u switch as UserName in the
                ' other DSADD lists.
                .NameText = "RemoteUserName"
                .Switch = "-u"
                .Index = 7
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 10
            End With
            With .Item(8)
                ' RemotePassword keeps the -p switch and, like the other text entries,
                ' QuoteIfSpace.
                .NameText = "RemotePassword"
                .Switch = "-p"
                .Index = 8
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 11
            End With
            With .Item(9)
                .NameText = "QuietMode"
                .Switch = "-q"
                .Index = 9
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_5_BackgroundColoR_
                .SyntaxID = 12
            End With
            With .Item(10)
                .NameText = "Input/OutputFormat"
                ' Switch is empty and ForceTextValueAsSwitch is set. The flags sit on the three
                ' combo choices, -uc, -uco and -uci, in slots 0 to 2 created by ReDim .Item(2).
                .Switch = ""
                .Index = 10
                .InputControlType = InputControlTypeEnum.ComboBox
                .ForceTextValueAsSwitch = True
                .PermanentBgColor = globalItemGroup_5_BackgroundColoR_
                .SyntaxID = 13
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

            With .Item(11)
                .NameText = "Help"
                .Switch = "/?"
                .Index = 11
                ' Help has no InputControlType and no QuoteIfSpace, and it uses the help colour
                ' rather than a group colour.
                .ExecuteOnDBLClick = True
                .IsHelpItem = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .SyntaxID = 14
            End With
        End With

    End Function

End Module
