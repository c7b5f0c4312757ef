' Builds the option list for the DSMOD computer leaf of the shared command tree, writing into the
' global ADCommandsVirtualListviewTree_ at the path Item(1), Item(2), Item(0). It follows the same
' order as the other declaration routines. Header fields come first. A new 13-slot array then
' replaces the node's entries, and a With block fills each slot. Slots hold the computer
' attributes, the connection options, the mode and format options and a closing Help entry. The
' levels above this node are reached by index and must already exist when InitializeDSMODComputer
' is called.
Option Compare Text

Friend Module DSMOD_Computer_Declarations

#Region " Initialize DSMOD Computer single declarations "

    Function InitializeDSMODComputer() As Form1.MyListviewItemsStruct

        ' Count 13 matches New MyListviewItemStruct(12), whose upper bound of 12 gives slots 0
        ' through 12.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Count = 13
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.IsEndOfBranch = True
        ' No entry is selected when the node is first built.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = appinfo_.NOSELECTEDINDEX
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.ParentName = "DSMOD computer"
        ' The fresh array drops anything left from a previous call, so fields not assigned below
        ' hold their defaults.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems.Item = New Form1.MyListviewItemStruct(12) {}
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems
            ' The DN entry has no Switch and is the only one marked IsRequired; every other option
            ' is optional.
            .Item(0).NameText = "ComputerDN(s)"
            .Item(0).Index = 0
            .Item(0).InputControlType = InputControlTypeEnum.TextBox
            .Item(0).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .Item(0).QuoteIfSpace = True
            ' SyntaxID climbs from 3 to 14 over the option slots, and Help takes 15, so these
            ' numbers differ from the DSGET User list even for matching options.
            .Item(0).SyntaxID = 3
            .Item(0).IsRequired = True

            ' Each Index repeats the entry's array slot, so reordering entries means renumbering
            ' Index as well.
            .Item(1).NameText = "Description"
            .Item(1).Switch = "-desc"
            .Item(1).Index = 1
            .Item(1).InputControlType = InputControlTypeEnum.TextBox
            .Item(1).QuoteIfSpace = True
            ' Colors group the entries: slots 1 to 4 use group 2, slots 5 to 8 use group 4, and
            ' slots 9 to 11 use group 5, while the DN alone uses group 1.
            .Item(1).PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            .Item(1).SyntaxID = 4

            .Item(2).NameText = "Location"
            .Item(2).Switch = "-loc"
            .Item(2).Index = 2
            .Item(2).InputControlType = InputControlTypeEnum.TextBox
            .Item(2).QuoteIfSpace = True
            .Item(2).PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            .Item(2).SyntaxID = 5

            .Item(3).NameText = "Disabled"
            .Item(3).Switch = "-disabled"
            .Item(3).Index = 3
            .Item(3).InputControlType = InputControlTypeEnum.ComboBox
            ' Disabled draws its choices from the shared structures.yesNoCombo_ list instead of
            ' building entries here, unlike the format combo in slot 11.
            .Item(3).ComboBoxItems = structures.yesNoCombo_
            .Item(3).PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            .Item(3).SyntaxID = 6

            .Item(4).NameText = "Reset"
            .Item(4).Switch = "-reset"
            .Item(4).Index = 4
            .Item(4).InputControlType = InputControlTypeEnum.CheckBox
            .Item(4).PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            .Item(4).SyntaxID = 7

            .Item(5).NameText = "Server"
            .Item(5).Switch = "-s"
            .Item(5).Index = 5
            .Item(5).InputControlType = InputControlTypeEnum.TextBox
            ' Server and Domain name each other's switch, dash-wrapped, in ExclusiveList: -d- here
            ' and -s- on the Domain entry.
            .Item(5).ExclusiveList = "-d-"
            .Item(5).PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
            .Item(5).QuoteIfSpace = True
            .Item(5).SyntaxID = 8

            .Item(6).NameText = "Domain"
            .Item(6).Switch = "-d"
            .Item(6).Index = 6
            .Item(6).InputControlType = InputControlTypeEnum.TextBox
            .Item(6).ExclusiveList = "-s-"
            .Item(6).PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
            .Item(6).QuoteIfSpace = True
            .Item(6).SyntaxID = 9

            .Item(7).NameText = "RemoteUserName"
            .Item(7).Switch = "-u"
            .Item(7).Index = 7
            .Item(7).InputControlType = InputControlTypeEnum.TextBox
            .Item(7).PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
            .Item(7).QuoteIfSpace = True
            .Item(7).SyntaxID = 10

            .Item(8).NameText = "RemotePassword"
            .Item(8).Switch = "-p"
            .Item(8).Index = 8
            .Item(8).InputControlType = InputControlTypeEnum.TextBox
            .Item(8).PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
            .Item(8).QuoteIfSpace = True
            .Item(8).SyntaxID = 11

            .Item(9).NameText = "ContinuousMode"
            .Item(9).Switch = "-c"
            .Item(9).Index = 9
            .Item(9).InputControlType = InputControlTypeEnum.CheckBox
            .Item(9).PermanentBgColor = structures.globalItemGroup_5_BackgroundColoR_
            .Item(9).SyntaxID = 12

            .Item(10).NameText = "QuietMode"
            .Item(10).Switch = "-q"
            .Item(10).Index = 10
            .Item(10).InputControlType = InputControlTypeEnum.CheckBox
            .Item(10).PermanentBgColor = structures.globalItemGroup_5_BackgroundColoR_
            .Item(10).SyntaxID = 13

            .Item(11).NameText = "Input/OutputFormat"
            ' The switch is empty because the three combo entries below carry -uc, -uco and -uci,
            ' and ForceTextValueAsSwitch is set on this entry together with it.
            .Item(11).Switch = ""
            .Item(11).Index = 11
            .Item(11).InputControlType = InputControlTypeEnum.ComboBox
            .Item(11).ForceTextValueAsSwitch = True
            .Item(11).PermanentBgColor = structures.globalItemGroup_5_BackgroundColoR_
            .Item(11).SyntaxID = 14
            ' A bound of 2 allocates three entries, which keeps it consistent with Count = 3.
            .Item(11).ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(2) {}
            .Item(11).ComboBoxItems.Count = 3
            .Item(11).ComboBoxItems.Item(0).NameText = "UC"
            .Item(11).ComboBoxItems.Item(0).Switch = "-uc"
            .Item(11).ComboBoxItems.Item(1).NameText = "UCO"
            .Item(11).ComboBoxItems.Item(1).Switch = "-uco"
            .Item(11).ComboBoxItems.Item(2).NameText = "UCI"
            .Item(11).ComboBoxItems.Item(2).Switch = "-uci"

            '--- Help menu ---------------------------------------------
            .Item(12).NameText = "Help"
            .Item(12).Switch = "/?"
            .Item(12).Index = 12
            ' Help is the only entry that runs on double-click and is flagged IsHelpItem, and it
            ' has no InputControlType set.
            .Item(12).ExecuteOnDBLClick = True
            .Item(12).IsHelpItem = True
            .Item(12).PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .Item(12).SyntaxID = 15
        End With
    End Function

#End Region

End Module
