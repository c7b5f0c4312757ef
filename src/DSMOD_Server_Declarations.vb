' Builds the eleven-row option list for the DSMOD Server command inside a fixed node of the shared
' ADCommandsVirtualListviewTree_. It follows the same steps as the quota list: header fields
' first, then an array sized from Count, then each row filled in a reused local and copied to its
' slot. Each row's Index equals its array position, and SyntaxID runs from 3 to 13. The
' GlobalCatalogServer row reuses the shared yesNoCombo_ entries, while the format row allocates
' three fresh entries on every call. ReDim drops any earlier rows, so calling it again replaces
' the whole list.
Option Compare Text
Option Strict On
Option Explicit On

Imports System.Math
Module DSMOD_Server_Declarations

    ''' <summary>
    ''' Fills the DSMOD Server pick list in place at branch Item(1), Item(2), Item(4) of
    ''' ADCommandsVirtualListviewTree_. Each parent level must already have an item at that index
    ''' before this is called.
    ''' </summary>
    Public Function InitializeDSMODServer() As Form1.MyListviewItemsStruct

        'Initialize DSMod Autocomplete Values

        With ADCommandsVirtualListviewTree_.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems
            ' Count is set before the ReDim so the array gets an upper bound of 10, one slot for
            ' each Index from 0 to 10 used below.
            .Count = 11
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' -1 matches no slot, so the list opens with nothing selected.
            .CurrentlySelectedItem = -1
            .ParentName = "DSMOD Server"

            'Declare Count of items in Listview.
            ReDim .Item(.Count - 1)

            Dim autoCompleteSubListView As Form1.MyListviewItemStruct
            ' The positional first row sets no Switch and is the only row with IsRequired set.
            With autoCompleteSubListView
                .NameText = "ServerDN(s)"
                .Index = 0
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 3
                .IsRequired = True
            End With
            .Item(0) = autoCompleteSubListView

            ' New resets every field before the next row, so IsRequired and any other flag from
            ' the previous row are not carried over.
            autoCompleteSubListView = New Form1.MyListviewItemStruct
            With autoCompleteSubListView
                .NameText = "Description"
                .Switch = "-desc"
                .Index = 1
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 4
            End With
            .Item(1) = autoCompleteSubListView

            autoCompleteSubListView = New Form1.MyListviewItemStruct
            With autoCompleteSubListView
                .NameText = "GlobalCatalogServer"
                .Switch = "-isgc"
                .Index = 2
                .InputControlType = 4
                ' This row takes its entries from yesNoCombo_ and builds none of its own.
                .ComboBoxItems = yesNoCombo_
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 5
            End With
            .Item(2) = autoCompleteSubListView
            autoCompleteSubListView = New Form1.MyListviewItemStruct
            With autoCompleteSubListView
                .NameText = "Server"
                .Switch = "-s"
                .Index = 3
                .InputControlType = 1
                ' The Server and Domain rows name each other's switch in ExclusiveList between
                ' dashes: -d here and -s on the Domain row.
                .ExclusiveList = "-d-"
                ' Server, Domain, UserName and Password share group 3 here, whereas the quota list
                ' gives the same four rows group 4, so colour groups are chosen per list rather
                ' than per option.
                .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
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
                .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 7
            End With
            .Item(4) = autoCompleteSubListView
            autoCompleteSubListView = New Form1.MyListviewItemStruct
            With autoCompleteSubListView
                .NameText = "UserName"
                .Switch = "-u"
                .Index = 5
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 8
            End With
            .Item(5) = autoCompleteSubListView
            autoCompleteSubListView = New Form1.MyListviewItemStruct
            With autoCompleteSubListView
                .NameText = "Password"
                .Switch = "-p"
                .Index = 6
                .InputControlType = 1
                .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
                .QuoteIfSpace = True
                .SyntaxID = 9
            End With
            .Item(6) = autoCompleteSubListView
            autoCompleteSubListView = New Form1.MyListviewItemStruct
            With autoCompleteSubListView
                .NameText = "ContinuousMode"
                .Switch = "-c"
                .Index = 7
                ' Both mode rows use input kind 2 and set no QuoteIfSpace, unlike the kind 1 text
                ' rows above them.
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .SyntaxID = 10
            End With
            .Item(7) = autoCompleteSubListView
            autoCompleteSubListView = New Form1.MyListviewItemStruct
            With autoCompleteSubListView
                .NameText = "QuietMode"
                .Switch = "-q"
                .Index = 8
                .InputControlType = 2
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .SyntaxID = 11
            End With
            .Item(8) = autoCompleteSubListView
            autoCompleteSubListView = New Form1.MyListviewItemStruct
            With autoCompleteSubListView
                .NameText = "Input/OutputFormat"
                ' No switch is set for the row itself; the switch texts -uc, -uco and -uci live on
                ' the combo entries below.
                .Switch = ""
                .Index = 9
                .InputControlType = 4
                .ForceTextValueAsSwitch = True
                .PermanentBgColor = globalItemGroup_4_BackgroundColoR_
                .SyntaxID = 12
                ' An upper bound of 2 gives three entries, matching Count = 3 on the next line;
                ' changing one without the other leaves Count out of step with the array.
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
                .NameText = "Help"
                .Switch = "/?"
                .Index = 10
                ' Help has no InputControlType or QuoteIfSpace, so both keep their defaults, and
                ' it is marked to run on double-click.
                .ExecuteOnDBLClick = True
                .IsHelpItem = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .SyntaxID = 13
            End With
            ' This fills the last of the 11 slots; a further row needs a larger Count before the
            ' ReDim, or its assignment throws IndexOutOfRangeException.
            .Item(10) = autoCompleteSubListView
        End With

    End Function
End Module
