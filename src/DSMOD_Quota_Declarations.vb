' Builds the eleven-row option list for the DSMOD Quota command by writing straight into a fixed
' node of the shared ADCommandsVirtualListviewTree_. The list header fields are set first. The
' item array is then sized from Count, and each row is filled in one reused local and copied into
' its slot. Every row has a display name, a switch, an Index equal to its array position, an input
' kind, a group background colour and a SyntaxID that climbs from 3 to 13. ReDim without Preserve
' drops any earlier rows, so a second call rebuilds the whole list.
Option Compare Text
Option Strict On
Option Explicit On

Imports System.Math
Module DSMOD_Quota_Declarations

    ''' <summary>
    ''' Fills the DSMOD Quota pick list in place at branch Item(1), Item(2), Item(6) of
    ''' ADCommandsVirtualListviewTree_. Each parent level must already hold an item at that index,
    ''' or the lookup in the With line throws before anything is set.
    ''' </summary>
    Public Function InitializeDSMODQuota() As Form1.MyListviewItemsStruct
        'Initialize DSMod Autocomplete Values

        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems
            ' Count has to be set before the ReDim below, which uses Count - 1 as the upper bound:
            ' 11 gives slots 0 through 10, matching the Index values of the rows.
            .Count = 11
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' -1 lies outside the 0 to 10 slot range, so no row starts out as the selected one.
            .CurrentlySelectedItem = -1
            .ParentName = "DSMOD Quota"

            'Declare Count of items in Listview.
            ReDim .Item(.Count - 1)


            ' Declared without New, so the first row starts from default field values; the same
            ' local is reused for every later row.
            Dim autoCompleteSubListView As Form1.MyListviewItemStruct
            ' The first row is the positional value: it sets no Switch and is the only row marked
            ' IsRequired.
            With autoCompleteSubListView
                .NameText = "QuotaDN(s)"
                .Index = 0
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 3
                .IsRequired = True
            End With
            .Item(0) = autoCompleteSubListView

            ' Re-creating the local before each row resets all its fields, so flags set for an
            ' earlier row, such as IsRequired above, do not leak into this one.
            autoCompleteSubListView = New Form1.MyListviewItemStruct
            With autoCompleteSubListView
                .NameText = "QuotaLimit"
                .Switch = "-qlimit"
                .Index = 1
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 4
            End With
            .Item(1) = autoCompleteSubListView

            autoCompleteSubListView = New Form1.MyListviewItemStruct
            With autoCompleteSubListView
                .NameText = "Description"
                .Switch = "-desc"
                .Index = 2
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 5
            End With
            .Item(2) = autoCompleteSubListView

            autoCompleteSubListView = New Form1.MyListviewItemStruct
            With autoCompleteSubListView
                .NameText = "Server"
                .Switch = "-s"
                .Index = 3
                .InputControlType = 1
                ' Server and Domain each name the other's switch in ExclusiveList, wrapped in
                ' dashes: this row lists -d and the Domain row lists -s.
                .ExclusiveList = "-d-"
                ' Server, Domain, RemoteUserName and RemotePassword share the group 4 colour,
                ' which sets them apart from the group 1 rows above.
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 6
            End With
            .Item(3) = autoCompleteSubListView
            autoCompleteSubListView = New Form1.MyListviewItemStruct
            With autoCompleteSubListView
                .NameText = "Domain"
                .Switch = "-d"
                .Index = 4
                .InputControlType = 1
                .ExclusiveList = "-s-"
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 7
            End With
            .Item(4) = autoCompleteSubListView

            autoCompleteSubListView = New Form1.MyListviewItemStruct
            With autoCompleteSubListView
                .NameText = "RemoteUserName"
                .Switch = "-u"
                .Index = 5
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 8
            End With
            .Item(5) = autoCompleteSubListView

            autoCompleteSubListView = New Form1.MyListviewItemStruct
            With autoCompleteSubListView
                .NameText = "RemotePassword"
                .Switch = "-p"
                .Index = 6
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 9
            End With
            .Item(6) = autoCompleteSubListView

            autoCompleteSubListView = New Form1.MyListviewItemStruct
            With autoCompleteSubListView
                .NameText = "ContinuousMode"
                .Switch = "-c"
                .Index = 7
                ' ContinuousMode and QuietMode use input kind 2 and, unlike the kind 1 text rows,
                ' leave QuoteIfSpace unset.
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 10
            End With
            .Item(7) = autoCompleteSubListView

            autoCompleteSubListView = New Form1.MyListviewItemStruct
            With autoCompleteSubListView
                .NameText = "QuietMode"
                .Switch = "-q"
                .Index = 8
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 11
            End With
            .Item(8) = autoCompleteSubListView

            autoCompleteSubListView = New Form1.MyListviewItemStruct
            With autoCompleteSubListView
                .NameText = "Input/OutputFormat"
                ' The row's own switch is empty; each of the three combo entries below carries its
                ' own switch text instead.
                .Switch = ""
                .Index = 9
                .InputControlType = 4
                .ForceTextValueAsSwitch = True
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = 12
                ' An upper bound of 2 allocates three entries, which is why Count is 3; the two
                ' values must change together when entries are added.
                .ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(2) {}
                .ComboBoxItems.Count = 3
                .ComboBoxItems.Item(0).NameText = "UC"
                .ComboBoxItems.Item(0).Switch = "-uc"
                .ComboBoxItems.Item(1).NameText = "UCO"
                .ComboBoxItems.Item(1).Switch = "-uco"
                .ComboBoxItems.Item(2).NameText = "UCI"
                .ComboBoxItems.Item(2).Switch = "-uci"
            End With
            .Item(9) = autoCompleteSubListView

            autoCompleteSubListView = New Form1.MyListviewItemStruct
            With autoCompleteSubListView
                ' The Help row leaves InputControlType and QuoteIfSpace at their defaults, is
                ' flagged to run on double-click and uses the help colour instead of a group
                ' colour.
                .NameText = "Help"
                .Switch = "/?"
                .Index = 10
                .ExecuteOnDBLClick = True
                .IsHelpItem = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .SyntaxID = 13
            End With
            ' Slot 10 is the last one that Count = 11 allows, so adding a row means raising Count
            ' first, or the assignment throws IndexOutOfRangeException.
            .Item(10) = autoCompleteSubListView
        End With

    End Function
    
End Module
