' Fills the DSGET Subnet node, slot 6 under the same parent as DSGET Site, with fourteen option
' entries built one at a time in _item and copied into their slots. It follows the Site layout,
' but -loc and -site replace the Site node's -autotopology, -cachegroups and -prefGCsite entries.
' As a result every later entry sits one slot earlier and has a SyntaxID one lower, for example
' Server at slot 5 with SyntaxID 8. The node is a branch end with nothing selected, and the
' results go straight into the shared ADCommandsVirtualListviewTree_.
Option Compare Text
Option Explicit On
Module DSGET_Subnet_Descriptions
    Public Function InitializeDSGETSubnet() As Form1.MyListviewItemsStruct
        Dim _item As Form1.MyListviewItemStruct
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(6).SubListviewItems
            ' Count 14 matches ReDim .Item(13), which gives slots 0 through 13.
            .Count = 14
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' -1 is outside 0..13, so no entry starts selected.
            .CurrentlySelectedItem = -1
            .ParentName = "DSGET Subnet"
            ReDim .Item(13)
            ' Each entry starts from a new value, so settings such as QuoteIfSpace on the previous
            ' entry are not inherited.
            _item = New Form1.MyListviewItemStruct
            _item.NameText = "SubnetCN(s)"
            ' Index equals the storage slot throughout, and SyntaxID starts at 3 here and reaches
            ' 16 on Help.
            _item.Index = 0
            _item.InputControlType = 1
            _item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            _item.QuoteIfSpace = True
            _item.SyntaxID = 3
            ' Only this leading value is marked IsRequired, and it carries no switch.
            _item.IsRequired = True
            .Item(0) = _item
            _item = New Form1.MyListviewItemStruct
            _item.NameText = "DisplayDNs"
            _item.Switch = "-dn"
            _item.Index = 1
            _item.InputControlType = 2
            _item.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            _item.SyntaxID = 4
            .Item(1) = _item
            _item = New Form1.MyListviewItemStruct
            _item.NameText = "DisplayDescriptions"
            _item.Switch = "-desc"
            _item.Index = 2
            _item.InputControlType = 2
            _item.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            _item.SyntaxID = 5
            .Item(2) = _item
            _item = New Form1.MyListviewItemStruct
            _item.NameText = "DisplayLocations"
            _item.Switch = "-loc"
            _item.Index = 3
            _item.InputControlType = 2
            _item.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            _item.SyntaxID = 6
            .Item(3) = _item
            _item = New Form1.MyListviewItemStruct
            _item.NameText = "DisplaySites"
            _item.Switch = "-site"
            _item.Index = 4
            _item.InputControlType = 2
            _item.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            _item.SyntaxID = 7
            .Item(4) = _item
            _item = New Form1.MyListviewItemStruct
            _item.NameText = "Server"
            _item.Switch = "-s"
            _item.Index = 5
            _item.InputControlType = 1
            ' Server and Domain exclude each other, each naming the other's switch wrapped in
            ' dashes.
            _item.ExclusiveList = "-d-"
            _item.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
            _item.QuoteIfSpace = True
            _item.SyntaxID = 8
            .Item(5) = _item
            _item = New Form1.MyListviewItemStruct
            _item.NameText = "Domain"
            _item.Switch = "-d"
            _item.Index = 6
            _item.InputControlType = 1
            _item.ExclusiveList = "-s-"
            _item.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
            _item.QuoteIfSpace = True
            _item.SyntaxID = 9
            .Item(6) = _item
            _item = New Form1.MyListviewItemStruct
            ' User name and password share the group 4 colour with Server and Domain, and both are
            ' quoted when they contain spaces.
            _item.NameText = "RemoteUserName"
            _item.Switch = "-u"
            _item.Index = 7
            _item.InputControlType = 1
            _item.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
            _item.QuoteIfSpace = True
            _item.SyntaxID = 10
            .Item(7) = _item
            _item = New Form1.MyListviewItemStruct
            _item.NameText = "RemotePassword"
            _item.Switch = "-p"
            _item.Index = 8
            _item.InputControlType = 1
            _item.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
            _item.QuoteIfSpace = True
            _item.SyntaxID = 11
            .Item(8) = _item
            _item = New Form1.MyListviewItemStruct
            _item.NameText = "ContinuousMode"
            _item.Switch = "-c"
            _item.Index = 9
            _item.InputControlType = 2
            _item.PermanentBgColor = globalItemGroup_5_BackgroundColoR_
            _item.SyntaxID = 12
            .Item(9) = _item
            _item = New Form1.MyListviewItemStruct
            _item.NameText = "QuietMode"
            _item.Switch = "-q"
            _item.Index = 10
            _item.InputControlType = 2
            _item.PermanentBgColor = globalItemGroup_5_BackgroundColoR_
            _item.SyntaxID = 13
            .Item(10) = _item
            _item = New Form1.MyListviewItemStruct
            _item.NameText = "ListOutput"
            _item.Switch = "-l"
            _item.Index = 11
            _item.InputControlType = 2
            _item.PermanentBgColor = globalItemGroup_5_BackgroundColoR_
            _item.SyntaxID = 14
            .Item(11) = _item
            _item = New Form1.MyListviewItemStruct
            _item.NameText = "Input/OutputFormat"
            _item.Switch = ""
            _item.Index = 12
            _item.InputControlType = 4
            ' The empty Switch with ForceTextValueAsSwitch set goes with the combo entries below,
            ' each giving its own switch, such as -uci for UCI.
            _item.ForceTextValueAsSwitch = True
            _item.PermanentBgColor = globalItemGroup_5_BackgroundColoR_
            _item.SyntaxID = 15
            ' ReDim to index 2 leaves three slots, matching Count = 3.
            ReDim _item.ComboBoxItems.Item(2)
            _item.ComboBoxItems.Count = 3
            _item.ComboBoxItems.Item(0).NameText = "UC"
            _item.ComboBoxItems.Item(0).Switch = "-uc"
            _item.ComboBoxItems.Item(1).NameText = "UCO"
            _item.ComboBoxItems.Item(1).Switch = "-uco"
            _item.ComboBoxItems.Item(2).NameText = "UCI"
            _item.ComboBoxItems.Item(2).Switch = "-uci"
            .Item(12) = _item
            _item = New Form1.MyListviewItemStruct
            _item.NameText = "Help"
            _item.Switch = "/?"
            _item.Index = 13
            ' Help takes no InputControlType, runs on double-click and uses the help colour.
            _item.ExecuteOnDBLClick = True
            _item.IsHelpItem = True
            _item.PermanentBgColor = globalHelpItemBackgroundColor_
            _item.SyntaxID = 16
            .Item(13) = _item
        End With
    End Function
End Module
