Option Strict On

Module DSGET_Quota_Declarations

    ''' <summary>
    ''' Fills the DSGET Quota switch list, the ninth child (Item(8)) under
    ''' ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1). That parent list must
    ''' already hold at least nine items, or this access fails. The ReDim below has no Preserve, so
    ''' calling this again replaces every item in the list.
    ''' </summary>
    Public Function InitializeDSGETQuota() As Form1.MyListviewItemsStruct


        ' Count must equal the ReDim upper bound plus one: 13 items fill slots 0 to 12. Adding a
        ' switch means raising both values together.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(8).SubListviewItems.Count = 13
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(8).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ' This list holds switches directly, so it ends the branch. The DSGET Server list is
        ' different, because its items lead to further lists.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(8).SubListviewItems.IsEndOfBranch = True
        ' With -1, nothing is selected when the list is first shown.
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(8).SubListviewItems.CurrentlySelectedItem = -1
        ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(8).SubListviewItems.ParentName = "DSGET Quota"

        'Redim the array (Listitems;(MyListviewItemsStruct)[i].Item[i]
        ReDim ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(8).SubListviewItems.Item(12)

        ' Each item's Index matches its array slot. SyntaxIDs run from 3 to 15 in the same order,
        ' so inserting an item means renumbering every item after it.
        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(8).SubListviewItems

            Dim NewQuotaDN As New Form1.MyListviewItemStruct
            With NewQuotaDN

                ' No Switch is set, so the DN value goes on the command line without a prefix.
                ' This is the only item here marked as required.
                .NameText = "ObjectDN(s)"
                .Index = 0
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                ' Free-text values may contain spaces, so QuoteIfSpace is set to keep each one a
                ' single argument. The same flag is set on Server, Domain and the credential
                ' items.
                .QuoteIfSpace = True
                'Store the Syntax ID for later retrieval of sytnax
                .SyntaxID = 3

                'Mark required parameter
                .IsRequired = True

            End With
            'Insert into list
            .Item(0) = NewQuotaDN
            '----------------------------------------------------------------------------------------
            Dim NewPartitionDNs As New Form1.MyListviewItemStruct
            With NewPartitionDNs

                .NameText = "DisplayDNs"
                .Switch = "-dn"
                .Index = 1
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
                'Store the Syntax ID for later retrieval of sytnax
                .SyntaxID = 4

            End With
            'Insert into list
            .Item(1) = NewPartitionDNs
            '----------------------------------------------------------------------------------------
            Dim NewPartitionDNsPrefix As New Form1.MyListviewItemStruct
            With NewPartitionDNsPrefix

                .NameText = "DisplayAccountNames"
                .Switch = "-acct"
                .Index = 2
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

                'Store the Syntax ID for later retrieval of sytnax
                .SyntaxID = 5

            End With
            'Insert into list
            .Item(2) = NewPartitionDNsPrefix
            '----------------------------------------------------------------------------------------
            Dim NewDirPartitions As New Form1.MyListviewItemStruct
            With NewDirPartitions

                .NameText = "DisplayQuotaLimits"
                .Switch = "-qlimit"
                .Index = 3
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_

                'Store the Syntax ID for later retrieval of sytnax
                .SyntaxID = 6

            End With
            'Insert into list
            .Item(3) = NewDirPartitions
            '----------------------------------------------------------------------------------------
            Dim NewGCServer As New Form1.MyListviewItemStruct
            With NewGCServer

                .NameText = "Server"
                .Switch = "-s"
                .Index = 4
                .InputControlType = InputControlTypeEnum.TextBox
                ' ExclusiveList names the conflicting switch between hyphens. Server lists "-d-"
                ' and Domain lists "-s-", so the two exclude each other. Change both entries
                ' together.
                .ExclusiveList = "-d-"
                .PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True

                'Store the Syntax ID for later retrieval of sytnax
                .SyntaxID = 7

            End With
            'Insert into list
            .Item(4) = NewGCServer
            '----------------------------------------------------------------------------------------
            Dim NewDomain As New Form1.MyListviewItemStruct
            With NewDomain

                .NameText = "Domain"
                .Switch = "-d"
                .Index = 5
                .InputControlType = InputControlTypeEnum.TextBox
                .ExclusiveList = "-s-"
                .PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True

                'Store the Syntax ID for later retrieval of sytnax
                .SyntaxID = 8

            End With
            'Insert into list
            .Item(5) = NewDomain
            '----------------------------------------------------------------------------------------
            Dim RemoteUserName As New Form1.MyListviewItemStruct
            With RemoteUserName

                .NameText = "RemoteUserName"
                .Switch = "-u"
                .Index = 6
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True

                'Store the Syntax ID for later retrieval of sytnax
                .SyntaxID = 9

            End With
            'Insert into list
            .Item(6) = RemoteUserName
            '----------------------------------------------------------------------------------------
            Dim RemotePassWord As New Form1.MyListviewItemStruct
            With RemotePassWord

                .NameText = "RemotePassword"
                .Switch = "-p"
                .Index = 7
                .InputControlType = InputControlTypeEnum.TextBox
                .PermanentBgColor = structures.globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True

                'Store the Syntax ID for later retrieval of sytnax
                .SyntaxID = 10

            End With
            'Insert into list
            .Item(7) = RemotePassWord
            '----------------------------------------------------------------------------------------
            Dim ContinuousMode As New Form1.MyListviewItemStruct
            With ContinuousMode

                .NameText = "ContinuousMode"
                .Switch = "-c"
                .Index = 8
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                'Store the Syntax ID for later retrieval of sytnax
                .SyntaxID = 11

            End With
            'Insert into list
            .Item(8) = ContinuousMode
            '----------------------------------------------------------------------------------------
            Dim QuietMode As New Form1.MyListviewItemStruct
            With QuietMode

                .NameText = "QuietMode"
                .Switch = "-q"
                .Index = 9
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                'Store the Syntax ID for later retrieval of sytnax
                .SyntaxID = 12

            End With
            'Insert into list
            .Item(9) = QuietMode
            '----------------------------------------------------------------------------------------
            Dim ListOutPut As New Form1.MyListviewItemStruct
            With ListOutPut

                .NameText = "ListOutput"
                .Switch = "-l"
                .Index = 10
                .InputControlType = InputControlTypeEnum.CheckBox
                .PermanentBgColor = structures.globalItemGroup_2_BackgroundColoR_
                'Store the Syntax ID for later retrieval of sytnax
                .SyntaxID = 13

            End With
            'Insert into list
            .Item(10) = ListOutPut
            '----------------------------------------------------------------------------------------
            Dim InputOutputFormat As New Form1.MyListviewItemStruct
            With InputOutputFormat

                .NameText = "Input/OutputFormat"
                ' The switch is left empty and ForceTextValueAsSwitch is set, so the switch comes
                ' from the combo box choice rather than from this item.
                .Switch = ""
                .Index = 11
                .InputControlType = InputControlTypeEnum.ComboBox
                .ForceTextValueAsSwitch = True
                .PermanentBgColor = structures.globalItemGroup_5_BackgroundColoR_
                'Store the Syntax ID for later retrieval of sytnax
                .SyntaxID = 14
                'Add combobox items
                ReDim .ComboBoxItems.Item(2)
                ' The ReDim above gives slots 0 to 2, which matches Count = 3. Keep both in step
                ' when adding a format.
                .ComboBoxItems.Count = 3
                .ComboBoxItems.Item(0).NameText = "UC"
                .ComboBoxItems.Item(0).Switch = "-uc"
                .ComboBoxItems.Item(1).NameText = "UCO"
                .ComboBoxItems.Item(1).Switch = "-uco"
                .ComboBoxItems.Item(2).NameText = "UCI"
                .ComboBoxItems.Item(2).Switch = "-uci"

            End With
            'Insert into list
            .Item(11) = InputOutputFormat
            '----------------------------------------------------------------------------------------

            Dim HelpItem As New Form1.MyListviewItemStruct
            With HelpItem

                .NameText = "Help"
                .Switch = "/?"
                .Index = 12
                ' Help is flagged to execute on double click. It sets no InputControlType, unlike
                ' every other item in the list.
                .ExecuteOnDBLClick = True
                .IsHelpItem = True
                .PermanentBgColor = structures.globalHelpItemBackgroundColor_
                'Store the Syntax ID for later retrieval of sytnax
                .SyntaxID = 15

            End With
            'Insert into list
            .Item(12) = HelpItem
            '--------------------------------------------------------------------------------

        End With

    End Function

End Module
