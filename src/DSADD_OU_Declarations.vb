' Declares the nine parameter entries of the DSADD OU command in the global
' ADCommandsVirtualListviewTree_, filled in place through nested With blocks. Each entry gives a
' display name, a switch, an input control, a colour group, quoting and required flags, and a
' SyntaxID. The header fields come first, and Count must precede the ReDim that sizes the Item
' array. The format entry carries a nested three-item combo list.
Option Compare Text
Module DSADD_OU_Declarations
    Public Function InitializeDSADDOU() As Form1.MyListviewItemsStruct
        '/////////
        '/DSADD OU
        '/////////
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(3).SubListviewItems
            ' After the ReDim of Count - 1 there are nine slots, 0 to 8. Each With block below
            ' sets Index to its own slot number.
            .Count = 9
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "DSADD OU"
            ReDim .Item(.Count - 1)
            With .Item(0)
                ' The OU's distinguished name is the only entry without a Switch and the only
                ' required one.
                .NameText = "OUDN"
                .Index = 0
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                ' SyntaxID stays three above Index here too, so Description at 1 gets 4 and Help
                ' at 8 gets 11.
                .SyntaxID = 3
                .IsRequired = True
            End With
            With .Item(1)
                .NameText = "Description"
                .Switch = "-desc"
                .Index = 1
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 4
            End With
            With .Item(2)
                .NameText = "Server"
                .Switch = "-s"
                .Index = 2
                .InputControlType = InputControlTypeEnum.TextBox
                ' Server and Domain each list the other's switch, set between hyphens, as
                ' exclusive.
                .ExclusiveList = "-d-"
                ' Colour groups in this list are group 1 for entries 0 and 1, group 3 for the
                ' connection options 2 to 5, and group 4 for QuietMode and the format list. Group
                ' 2 is not used.
                .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 5
            End With

            With .Item(3)
                .NameText = "Domain"
                .Switch = "-d"
                .Index = 3
                .InputControlType = InputControlTypeEnum.TextBox
                .ExclusiveList = "-s-"
                .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 6
            End With
            With .Item(4)
                .NameText = "UserName"
                .Switch = "-u"
                .Index = 4
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 7
            End With
            With .Item(5)
                .NameText = "Password"
                .Switch = "-p"
                .Index = 5
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 8
            End With
            With .Item(6)
                .NameText = "QuietMode"
                .Switch = "-q"
                .Index = 6
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .SyntaxID = 9
            End With
            With .Item(7)
                .NameText = "Input/OutputFormat"
                ' Switch is empty here. The three combo choices below hold the -uc, -uco and -uci
                ' flags, and ForceTextValueAsSwitch is set on this entry.
                .Switch = ""
                .Index = 7
                .InputControlType = InputControlTypeEnum.ComboBox
                .ForceTextValueAsSwitch = True
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .SyntaxID = 10
                With .ComboBoxItems
                    ' ReDim .Item(2) yields three slots, 0 to 2, matching Count = 3.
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
            With .Item(8)
                .NameText = "Help"
                .Switch = "/?"
                .Index = 8
                ' As in the other lists, Help sets no InputControlType and takes the help colour
                ' instead of a group colour.
                .ExecuteOnDBLClick = True
                .IsHelpItem = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .SyntaxID = 11
            End With
        End With

    End Function

End Module
