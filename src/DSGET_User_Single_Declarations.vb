' Builds the option list for the DSGET User leaf of the shared command tree by writing straight
' into the global ADCommandsVirtualListviewTree_ at the path Item(1), Item(1), Item(5), Item(0).
' The node's header fields are set first. A fresh 12-slot array then replaces any earlier entries,
' and a With block fills each slot with its label, switch, input control, color group and syntax
' id. The parent levels are reached by index, so they must already be allocated before
' InitializeDSGETUserSingle runs, or the array access throws.
Option Compare Text

Friend Module DSGET_User_Single_Declarations

#Region " Initialize DSGET User single declarations "

    Function InitializeDSGETUserSingle() As Form1.MyListviewItemsStruct

        ' Count must agree with the array allocated below: New MyListviewItemStruct(11) has upper
        ' bound 11, which gives slots 0 through 11, so 12 entries.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(0).SubListviewItems.Count = 12
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(0).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(0).SubListviewItems.IsEndOfBranch = True
        ' The node starts with no entry selected, using the shared NOSELECTEDINDEX value rather
        ' than a literal.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = appinfo_.NOSELECTEDINDEX
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(0).SubListviewItems.ParentName = "DSGET User"
        ' Allocating a new array discards entries from any earlier call, so each field not set in
        ' the With block keeps its type's default.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(0).SubListviewItems.Item = New Form1.MyListviewItemStruct(11) {}
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(5).SubListviewItems.Item(0).SubListviewItems
            ' The user DN is the only entry with no Switch assigned and the only one flagged
            ' IsRequired, so it carries no switch of its own.
            .Item(0).NameText = "UserDN"
            ' Each Index equals the entry's slot in the array; keep them in step if entries are
            ' inserted or reordered.
            .Item(0).Index = 0
            .Item(0).InputControlType = InputControlTypeEnum.TextBox
            .Item(0).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .Item(0).QuoteIfSpace = True
            ' SyntaxID runs 4 through 14 across the option entries in slot order, and Help jumps
            ' to 18.
            .Item(0).SyntaxID = 4
            .Item(0).IsRequired = True
            .Item(1).NameText = "DisplayMemberOf"
            .Item(1).Switch = "-memberof"
            .Item(1).Index = 1
            .Item(1).InputControlType = InputControlTypeEnum.CheckBox
            .Item(1).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .Item(1).SyntaxID = 5
            .Item(2).NameText = "Expand"
            .Item(2).Switch = "-expand"
            .Item(2).Index = 2
            .Item(2).InputControlType = InputControlTypeEnum.CheckBox
            .Item(2).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .Item(2).QuoteIfSpace = True
            .Item(2).SyntaxID = 6
            .Item(3).NameText = "Server"
            .Item(3).Switch = "-s"
            .Item(3).Index = 3
            .Item(3).InputControlType = InputControlTypeEnum.TextBox
            ' Server and Domain point at each other: Server's ExclusiveList holds Domain's switch
            ' -d wrapped in dashes, and Domain's holds -s the same way.
            .Item(3).ExclusiveList = "-d-"
            ' Colors mark groups: slots 0 to 2 use group 1, the connection options in slots 3 to 6
            ' use group 4, and the mode and format options in slots 7 to 10 use group 2.
            .Item(3).PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
            .Item(3).QuoteIfSpace = True
            .Item(3).SyntaxID = 7
            .Item(4).NameText = "Domain"
            .Item(4).Switch = "-d"
            .Item(4).Index = 4
            .Item(4).InputControlType = InputControlTypeEnum.TextBox
            .Item(4).ExclusiveList = "-s-"
            .Item(4).PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
            .Item(4).QuoteIfSpace = True
            .Item(4).SyntaxID = 8
            .Item(5).NameText = "RemoteUserName"
            .Item(5).Switch = "-u"
            .Item(5).Index = 5
            .Item(5).InputControlType = InputControlTypeEnum.TextBox
            .Item(5).PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
            .Item(5).QuoteIfSpace = True
            .Item(5).SyntaxID = 9
            .Item(6).NameText = "RemotePassword"
            .Item(6).Switch = "-p"
            .Item(6).Index = 6
            .Item(6).InputControlType = InputControlTypeEnum.TextBox
            .Item(6).PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
            .Item(6).QuoteIfSpace = True
            .Item(6).SyntaxID = 10
            .Item(7).NameText = "ContinuousMode"
            .Item(7).Switch = "-c"
            .Item(7).Index = 7
            .Item(7).InputControlType = InputControlTypeEnum.CheckBox
            .Item(7).PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            .Item(7).SyntaxID = 11
            .Item(8).NameText = "QuietMode"
            .Item(8).Switch = "-q"
            .Item(8).Index = 8
            .Item(8).InputControlType = InputControlTypeEnum.CheckBox
            .Item(8).PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            .Item(8).SyntaxID = 12
            .Item(9).NameText = "ListOutput"
            .Item(9).Switch = "-l"
            .Item(9).Index = 9
            .Item(9).InputControlType = InputControlTypeEnum.CheckBox
            .Item(9).PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            .Item(9).SyntaxID = 13

            .Item(10).NameText = "Input/OutputFormat"
            ' The switch is left empty because each combo entry below carries its own switch, and
            ' ForceTextValueAsSwitch is set on this entry alongside it.
            .Item(10).Switch = ""
            .Item(10).Index = 10
            .Item(10).InputControlType = InputControlTypeEnum.ComboBox
            .Item(10).ForceTextValueAsSwitch = True
            .Item(10).PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
            .Item(10).SyntaxID = 14
            ' A bound of 2 yields three entries, which matches Count = 3 on the next line.
            .Item(10).ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(2) {}
            .Item(10).ComboBoxItems.Count = 3
            .Item(10).ComboBoxItems.Item(0).NameText = "UC"
            .Item(10).ComboBoxItems.Item(0).Switch = "-uc"
            .Item(10).ComboBoxItems.Item(1).NameText = "UCO"
            .Item(10).ComboBoxItems.Item(1).Switch = "-uco"
            .Item(10).ComboBoxItems.Item(2).NameText = "UCI"
            .Item(10).ComboBoxItems.Item(2).Switch = "-uci"
            '--- Help menu ---------------------------------------------
            .Item(11).NameText = "Help"
            .Item(11).Switch = "/?"
            .Item(11).Index = 11
            ' Help is the only entry set to run on double-click and the only one flagged
            ' IsHelpItem, and it is given no InputControlType.
            .Item(11).ExecuteOnDBLClick = True
            .Item(11).IsHelpItem = True
            .Item(11).PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .Item(11).SyntaxID = 18
        End With
    End Function

#End Region


End Module
