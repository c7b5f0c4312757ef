Option Explicit On
Option Strict On

''' <summary>
''' Builds the ten-entry menu of netsh remoteaccess subcommands, where each entry pairs a display
''' name with the switch text it adds to the command and a nested table filled by its own
''' initializer, and returns the finished table to the caller.
''' </summary>
Module RemoteAccess

    ''' <summary>
    ''' Root list for "netsh remoteaccess". Calling this builds the whole tree below it, because
    ''' every entry's nested table is built here.
    ''' </summary>
    Public Function InitializeNetshRemoteAccessData() As Form1.MyListviewItemsStruct
        ' Filled field by field inside the With block and handed back whole at the end of the
        ' function.
        Dim NetshAdvfirewallContextCommands As Form1.MyListviewItemsStruct

        ' Reused as the array position for each entry in turn, so each block writes only to the
        ' slot set just before it.
        Dim Index As Integer

        With NetshAdvfirewallContextCommands
            ' Ten entries, so the upper bound is 9 and Count is 10.
            ReDim .Item(9)
            ' Count has to match the ReDim upper bound plus one, so adding an entry means raising
            ' both and adding a block with the next Index.
            .Count = 10
            .ExtractDataOfSelectedItemOnly = True
            ' -1 lies outside the valid positions 0 to 9, so the list starts with no entry marked
            ' as selected.
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess"

            Index = 0
            .Item(Index).NameText = "AAAA"
            .Item(Index).Switch = "aaaa"
            ' Every entry uses SyntaxID 3, one shared position in the command, since only one
            ' entry can be chosen.
            .Item(Index).SyntaxID = 3
            ' The stored Index repeats the entry's array position, 0 here, so each entry carries
            ' its own slot number.
            .Item(Index).Index = 0
            ' Each nested initializer runs here, in list order, so building the root calls all ten
            ' child builders before it returns.
            .Item(Index).SubListviewItems = InitializeNetshRemoteAccessAAAAData()

            Index = 1
            .Item(Index).NameText = "Add"
            .Item(Index).Switch = "add"
            .Item(Index).SyntaxID = 3
            .Item(Index).Index = 1
            .Item(Index).SubListviewItems = InitializeNetshRemoteAccessRemoteAccessAddData()

            Index = 2
            .Item(Index).NameText = "AppleTalk"
            .Item(Index).Switch = "appletalk"
            .Item(Index).SyntaxID = 3
            .Item(Index).Index = 2
            .Item(Index).SubListviewItems = InitializeNetshRemoteAccessAppleTalkData()


            Index = 3
            .Item(Index).NameText = "Delete"
            .Item(Index).Switch = "delete"
            .Item(Index).SyntaxID = 3
            .Item(Index).Index = 3
            .Item(Index).SubListviewItems = InitializeNetshRemoteAccessRemoteAccessDeleteData()

            Index = 4
            .Item(Index).NameText = "Diagnostics"
            .Item(Index).Switch = "diagnostics"
            .Item(Index).SyntaxID = 3
            .Item(Index).Index = 4
            .Item(Index).SubListviewItems = InitializeNetshRemoteAccessDiagnosticsData()

            Index = 5
            .Item(Index).NameText = "Dump"
            .Item(Index).Switch = "dump"
            .Item(Index).SyntaxID = 3
            .Item(Index).Index = 5
            ' Dump is both a leaf executed on a double-click and an entry with its own nested
            ' table.
            .Item(Index).ExecuteOnDBLClick = True
            ' Of the ten entries, only Dump sets ExecuteOnDBLClick and IsLeaf.
            .Item(Index).IsLeaf = True
            .Item(Index).SubListviewItems = InitializeNetshRemoteAccessRemoteAccessDumpData()

            Index = 6
            .Item(Index).NameText = "IP"
            .Item(Index).Switch = "ip"
            .Item(Index).SyntaxID = 3
            .Item(Index).Index = 6
            .Item(Index).SubListviewItems = InitializeNetshRemoteAccessIPData()

            Index = 7
            .Item(Index).NameText = "IPX"
            .Item(Index).Switch = "ipx"
            .Item(Index).SyntaxID = 3
            .Item(Index).Index = 7
            .Item(Index).SubListviewItems = InitializeNetshRemoteAccessIPXData()


            Index = 8
            .Item(Index).NameText = "Set"
            .Item(Index).Switch = "set"
            .Item(Index).SyntaxID = 3
            .Item(Index).Index = 8
            .Item(Index).SubListviewItems = InitializeNetshRemoteAccessRemoteAccessSetData()

            Index = 9
            .Item(Index).NameText = "Show"
            .Item(Index).Switch = "show"
            .Item(Index).SyntaxID = 3
            .Item(Index).Index = 9
            .Item(Index).SubListviewItems = InitializeNetshRemoteAccessRemoteAccessShowData()

        End With

        ' Assigning to the function name sets the return value, which is the table built above.
        InitializeNetshRemoteAccessData = NetshAdvfirewallContextCommands
    End Function


End Module
