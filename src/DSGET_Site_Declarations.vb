' Fills the DSGET Site node of the shared ADCommandsVirtualListviewTree_ with fifteen option
' entries, at slot 7 under Item(1).SubListviewItems.Item(1). Each entry is built in a fresh _item,
' given its display name, switch, position, colour group and syntax number, and then copied into
' its slot. The node is marked as a branch end with nothing selected, and the function writes
' straight into the shared tree. The parent arrays along that path must already be dimensioned
' before this runs, or the indexing fails.
Option Compare Text
Option Explicit On
Module DSGET_Site_Declarations
    Public Function InitializeDSGETSite() As Form1.MyListviewItemsStruct
        Dim _item As Form1.MyListviewItemStruct
        ' The With block binds the node once, so every setting below lands in the same
        ' SubListviewItems; DSGET Subnet and DSGET User sit beside it at slots 6 and 5.
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(7).SubListviewItems
            ' Count must agree with the ReDim below: ReDim .Item(14) gives slots 0 through 14,
            ' which is 15 entries.
            .Count = 15
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' -1 lies outside the 0..14 range, so no entry starts as the current selection.
            .CurrentlySelectedItem = -1
            .ParentName = "DSGET Site"
            ReDim .Item(14)
            ' A new value is taken for each entry, so fields set on an earlier one, such as
            ' QuoteIfSpace or ExclusiveList, do not carry into the next.
            _item = New Form1.MyListviewItemStruct
            _item.NameText = "SiteCN(s)"
            ' Index always equals the array slot the entry is stored in, and SyntaxID runs from 3
            ' here to 17 on Help, one per entry.
            _item.Index = 0
            _item.InputControlType = 1
            ' Colour groups mark sections: group 1 for this leading value, 2 for the Display
            ' flags, 4 for connection and credential entries, 5 for the mode and format entries.
            _item.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            _item.QuoteIfSpace = True
            _item.SyntaxID = 3
            ' This is the only entry marked IsRequired, and it has no Switch.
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
            _item.NameText = "DisplayAutoTopology"
            _item.Switch = "-autotopology"
            _item.Index = 3
            _item.InputControlType = 2
            _item.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            _item.SyntaxID = 6
            .Item(3) = _item
            _item = New Form1.MyListviewItemStruct
            _item.NameText = "DisplayCacheGroups"
            _item.Switch = "-cachegroups"
            _item.Index = 4
            _item.InputControlType = 2
            _item.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            _item.SyntaxID = 7
            .Item(4) = _item
            _item = New Form1.MyListviewItemStruct
            _item.NameText = "DisplayPrefGCSite"
            _item.Switch = "-prefGCsite"
            _item.Index = 5
            _item.InputControlType = 2
            _item.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            _item.SyntaxID = 8
            .Item(5) = _item
            _item = New Form1.MyListviewItemStruct
            _item.NameText = "Server"
            _item.Switch = "-s"
            _item.Index = 6
            _item.InputControlType = 1
            ' Server and Domain exclude each other: each ExclusiveList holds the other's switch
            ' wrapped in dashes, so -s lists -d- and -d lists -s-.
            _item.ExclusiveList = "-d-"
            _item.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
            _item.QuoteIfSpace = True
            _item.SyntaxID = 9
            .Item(6) = _item
            _item = New Form1.MyListviewItemStruct
            _item.NameText = "Domain"
            _item.Switch = "-d"
            _item.Index = 7
            _item.InputControlType = 1
            _item.ExclusiveList = "-s-"
            _item.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
            _item.QuoteIfSpace = True
            _item.SyntaxID = 10
            .Item(7) = _item
            _item = New Form1.MyListviewItemStruct
            _item.NameText = "RemoteUserName"
            _item.Switch = "-u"
            _item.Index = 8
            _item.InputControlType = 1
            _item.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
            _item.QuoteIfSpace = True
            _item.SyntaxID = 11
            .Item(8) = _item
            _item = New Form1.MyListviewItemStruct
            _item.NameText = "RemotePassword"
            _item.Switch = "-p"
            _item.Index = 9
            _item.InputControlType = 1
            _item.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
            _item.QuoteIfSpace = True
            _item.SyntaxID = 12
            .Item(9) = _item
            _item = New Form1.MyListviewItemStruct
            _item.NameText = "ContinuousMode"
            _item.Switch = "-c"
            _item.Index = 10
            _item.InputControlType = 2
            _item.PermanentBgColor = globalItemGroup_5_BackgroundColoR_
            _item.SyntaxID = 13
            .Item(10) = _item
            _item = New Form1.MyListviewItemStruct
            _item.NameText = "QuietMode"
            _item.Switch = "-q"
            _item.Index = 11
            _item.InputControlType = 2
            _item.PermanentBgColor = globalItemGroup_5_BackgroundColoR_
            _item.SyntaxID = 14
            .Item(11) = _item
            _item = New Form1.MyListviewItemStruct
            _item.NameText = "ListOutput"
            _item.Switch = "-l"
            _item.Index = 12
            _item.InputControlType = 2
            _item.PermanentBgColor = globalItemGroup_5_BackgroundColoR_
            _item.SyntaxID = 15
            .Item(12) = _item
            _item = New Form1.MyListviewItemStruct
            _item.NameText = "Input/OutputFormat"
            _item.Switch = ""
            _item.Index = 13
            _item.InputControlType = 4
            ' Switch is left empty and ForceTextValueAsSwitch is set, while the three combo
            ' entries below each pair a name with its own switch, for example UCO with -uco.
            _item.ForceTextValueAsSwitch = True
            _item.PermanentBgColor = globalItemGroup_5_BackgroundColoR_
            _item.SyntaxID = 16
            ' ReDim to index 2 gives three slots, matching the Count of 3 set next, so both must
            ' change together if a format is added.
            ReDim _item.ComboBoxItems.Item(2)
            _item.ComboBoxItems.Count = 3
            _item.ComboBoxItems.Item(0).NameText = "UC"
            _item.ComboBoxItems.Item(0).Switch = "-uc"
            _item.ComboBoxItems.Item(1).NameText = "UCO"
            _item.ComboBoxItems.Item(1).Switch = "-uco"
            _item.ComboBoxItems.Item(2).NameText = "UCI"
            _item.ComboBoxItems.Item(2).Switch = "-uci"
            .Item(13) = _item
            _item = New Form1.MyListviewItemStruct
            _item.NameText = "Help"
            _item.Switch = "/?"
            _item.Index = 14
            ' Help sets no InputControlType, runs on double-click and uses the help background
            ' colour instead of a group colour.
            _item.ExecuteOnDBLClick = True
            _item.IsHelpItem = True
            _item.PermanentBgColor = globalHelpItemBackgroundColor_
            _item.SyntaxID = 17
            .Item(14) = _item
        End With
    End Function
End Module
