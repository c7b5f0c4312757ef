' Fills the item list under the third child (Item(2)) of the DSGET Server node in the shared
' ADCommandsVirtualListviewTree_ with eleven switch entries. The list's header fields are set
' first, then its Item array is resized, then each entry is built in a local With block and
' assigned to the slot equal to its Index. InitializeDSGETServer names Item(2) "DirPartitions" and
' then calls this function, so the parent's Item array must already reach index 2. The ReDim has
' no Preserve, so a second call discards any earlier entries and rebuilds them.
Option Strict On

Module DSGET_Server_DirPartiton_Declarations
    '------------------------------------------------------------------------------------------------
    'Initializes all the switches for the DSGET Server DirPartitions Command
    '------------------------------------------------------------------------------------------------
    Public Function InitializeDSGETServerDirPartitions() As Form1.MyListviewItemsStruct

        ' Count must equal the ReDim upper bound plus one: Item(10) gives slots 0 through 10,
        ' which is 11 entries. Adding or removing a switch means changing both numbers.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Count = 11
        ' Set to False here, while the parent DSGET Server list sets it to True.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ' True marks this list as a leaf with no further sub-lists. The parent list sets False
        ' because each of its three items leads to a list like this one.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.IsEndOfBranch = True
        ' -1 is below the lowest slot index 0, so it refers to no item in this list when the list
        ' is first built.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.CurrentlySelectedItem = -1
        ' Uses the same "DSGET Server" label as the parent list rather than a DirPartitions label.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.ParentName = "DSGET Server"

        'Redim the array (Listitems;(MyListviewItemsStruct)[i].Item[i]
        ReDim ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems.Item(10)

        ' Every .Item(n) assignment below writes into this leaf list, not into the parent list.
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(4).SubListviewItems.Item(2).SubListviewItems

            ' The first entry stands for the command's object argument.
            Dim NewServerDN As New Form1.MyListviewItemStruct
            With NewServerDN

                ' This entry sets no Switch and is the only one marked IsRequired.
                .NameText = "ServerDN(s)"
                ' SyntaxID here is always Index plus 4. Index 0 gives 4, and the Help entry at
                ' Index 10 gives 14. The parent uses SyntaxID 3 for the DirPartitions branch
                ' itself.
                .Index = 0
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                'Store the Syntax ID for later retrieval of sytnax
                .SyntaxID = 4

                'Mark required parameter
                .IsRequired = True

            End With
            'Insert into list
            .Item(0) = NewServerDN
            '----------------------------------------------------------------------------------------
            Dim NewPartitionDNs As New Form1.MyListviewItemStruct
            With NewPartitionDNs

                ' Each CheckBox entry carries its flag in Switch, for example "-part", with no
                ' text value.
                .NameText = "DisplayPartitionDNs"
                .Switch = "-part"
                ' Index must match the slot it is stored in. Inserting an entry means shifting
                ' every later Index, slot and SyntaxID.
                .Index = 1
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_5_BackgroundColoR_
                .QuoteIfSpace = True
                'Store the Syntax ID for later retrieval of sytnax
                .SyntaxID = 5

            End With
            'Insert into list
            .Item(1) = NewPartitionDNs

            '----------------------------------------------------------------------------------------
            Dim NewGCServer As New Form1.MyListviewItemStruct
            With NewGCServer

                ' Server and Domain share the group 4 background colour with the credential
                ' entries below, which marks them as one group in the list.
                .NameText = "Server"
                .Switch = "-s"
                .Index = 2
                .InputControlType = InputControlTypeEnum.TextBox
                ' ExclusiveList names the Domain switch wrapped in dashes, and Domain's
                ' ExclusiveList names this switch. The pair marks the two entries as mutually
                ' exclusive.
                .ExclusiveList = "-d-"
                .PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True

                'Store the Syntax ID for later retrieval of sytnax
                .SyntaxID = 6

            End With
            'Insert into list
            .Item(2) = NewGCServer
            '----------------------------------------------------------------------------------------
            Dim NewDomain As New Form1.MyListviewItemStruct
            With NewDomain

                .NameText = "Domain"
                .Switch = "-d"
                .Index = 3
                .InputControlType = InputControlTypeEnum.TextBox
                ' Mirrors the Server entry's "-d-" so the exclusion is recorded on both sides.
                .ExclusiveList = "-s-"
                .PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True

                'Store the Syntax ID for later retrieval of sytnax
                .SyntaxID = 7

            End With
            'Insert into list
            .Item(3) = NewDomain
            '----------------------------------------------------------------------------------------
            Dim RemoteUserName As New Form1.MyListviewItemStruct
            With RemoteUserName

                ' The user name and password entries are plain TextBoxes with no ExclusiveList, so
                ' neither limits the other.
                .NameText = "RemoteUserName"
                .Switch = "-u"
                .Index = 4
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True

                'Store the Syntax ID for later retrieval of sytnax
                .SyntaxID = 8

            End With
            'Insert into list
            .Item(4) = RemoteUserName
            '----------------------------------------------------------------------------------------
            Dim RemotePassWord As New Form1.MyListviewItemStruct
            With RemotePassWord

                .NameText = "RemotePassword"
                .Switch = "-p"
                .Index = 5
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True

                'Store the Syntax ID for later retrieval of sytnax
                .SyntaxID = 9

            End With
            'Insert into list
            .Item(5) = RemotePassWord
            '----------------------------------------------------------------------------------------
            Dim ContinuousMode As New Form1.MyListviewItemStruct
            With ContinuousMode

                ' Continuous, quiet and list output use group 2 colouring, which sets them apart
                ' from the connection settings above.
                .NameText = "ContinuousMode"
                .Switch = "-c"
                .Index = 6
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                'Store the Syntax ID for later retrieval of sytnax
                .SyntaxID = 10

            End With
            'Insert into list
            .Item(6) = ContinuousMode
            '----------------------------------------------------------------------------------------
            Dim QuietMode As New Form1.MyListviewItemStruct
            With QuietMode

                .NameText = "QuietMode"
                .Switch = "-q"
                .Index = 7
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                'Store the Syntax ID for later retrieval of sytnax
                .SyntaxID = 11

            End With
            'Insert into list
            .Item(7) = QuietMode
            '----------------------------------------------------------------------------------------
            Dim ListOutPut As New Form1.MyListviewItemStruct
            With ListOutPut

                .NameText = "ListOutput"
                .Switch = "-l"
                .Index = 8
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                'Store the Syntax ID for later retrieval of sytnax
                .SyntaxID = 12

            End With
            'Insert into list
            .Item(8) = ListOutPut
            '----------------------------------------------------------------------------------------
            Dim InputOutputFormat As New Form1.MyListviewItemStruct
            With InputOutputFormat

                .NameText = "Input/OutputFormat"
                ' Switch is empty because the combo items below carry the switch text.
                ' ForceTextValueAsSwitch makes the chosen item's value stand in its place.
                .Switch = ""
                .Index = 9
                .InputControlType = InputControlTypeEnum.ComboBox
                .ForceTextValueAsSwitch = True
                ' This entry uses group 2 colouring, but the same entry in the DSGET Quota list
                ' uses group 5.
                .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                'Store the Syntax ID for later retrieval of sytnax
                .SyntaxID = 13
                'Add combobox items
                ReDim .ComboBoxItems.Item(2)
                ' Count 3 matches ReDim .ComboBoxItems.Item(2), which gives slots 0 to 2. Both
                ' must change together.
                .ComboBoxItems.Count = 3
                ' Each choice pairs a display name with the switch it adds, for example "UCO" with
                ' "-uco".
                .ComboBoxItems.Item(0).NameText = "UC"
                .ComboBoxItems.Item(0).Switch = "-uc"
                .ComboBoxItems.Item(1).NameText = "UCO"
                .ComboBoxItems.Item(1).Switch = "-uco"
                .ComboBoxItems.Item(2).NameText = "UCI"
                .ComboBoxItems.Item(2).Switch = "-uci"

            End With
            'Insert into list
            .Item(9) = InputOutputFormat
            '----------------------------------------------------------------------------------------

            Dim HelpItem As New Form1.MyListviewItemStruct
            ' The Help entry sets no InputControlType, unlike all ten entries above it.
            With HelpItem

                .NameText = "Help"
                .Switch = "/?"
                .Index = 10
                ' ExecuteOnDBLClick and IsHelpItem mark this entry as an action run on
                ' double-click, so it takes no entered value.
                .ExecuteOnDBLClick = True
                .IsHelpItem = True
                ' Help uses its own global colour instead of one of the numbered item groups.
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                'Store the Syntax ID for later retrieval of sytnax
                .SyntaxID = 14

            End With
            'Insert into list
            .Item(10) = HelpItem
            '--------------------------------------------------------------------------------

        End With

    End Function

End Module
