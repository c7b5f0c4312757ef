' Builds the five-entry command level for netsh routing ipx rip: add, delete, dump, set and show.
' Each entry's SubListviewItems is filled by calling the matching child initializer, which in turn
' calls its own filter initializer. One call here therefore builds the whole tree beneath this
' level in one pass and returns it to the caller.
Option Compare Text
Option Explicit On
Option Strict On

Module Routing_IPX_RIP
    Public Function InitializeNetshRoutingIPXRIPData() As Form1.MyListviewItemsStruct
        Dim globalNetshRoutingIPXRIP_Data As Form1.MyListviewItemsStruct = Nothing

        With globalNetshRoutingIPXRIP_Data
            ' ReDim takes an upper bound, so Item(4) gives five slots, 0 through 4, which matches
            ' Count = 5; both values must change together when an entry is added or removed.
            ReDim .Item(4)
            .Count = 5
            .ExtractDataOfSelectedItemOnly = True
            ' -1 lies outside the 0-based index range, so no entry starts out selected.
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh Routing IPx"

            With .Item(0)
                .NameText = "Add"
                .Switch = "add"
                .SyntaxID = 5
                .Index = 0
                .SubListviewItems = Routing_IPX_RIP_Add.InitializeNetshRoutingIPXRIPAddData
            End With

            With .Item(1)
                .NameText = "Delete"
                .Switch = "delete"
                .SyntaxID = 5
                .Index = 1
                .SubListviewItems = Routing_IPX_RIP_Delete.InitializeNetshRoutingIPXRIPDeleteData
            End With

            With .Item(2)
                .NameText = "Dump"
                .Switch = "dump"
                .SyntaxID = 5
                .Index = 2
                ' Dump is the one entry on this level set to run on double-click.
                .ExecuteOnDBLClick = True
                .SubListviewItems = Routing_IPX_RIP_Dump.InitializeNetshRoutingIPXRIPDumpData
            End With

            With .Item(3)
                .NameText = "Set"
                .Switch = "set"
                .SyntaxID = 5
                .Index = 3
                .SubListviewItems = Routing_IPX_RIP_Set.InitializeNetshRoutingIPXRIPSetData
            End With

            With .Item(4)
                .NameText = "Show"
                .Switch = "show"
                .SyntaxID = 5
                .Index = 4
                .SubListviewItems = Routing_IPX_RIP_Show.InitializeNetshRoutingIPXRIPShowData
            End With
        End With

        Return globalNetshRoutingIPXRIP_Data
    End Function
End Module
