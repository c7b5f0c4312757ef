Option Compare Text
Module Remote_Access_IPX
    ''' <summary>
    ''' Returns the "Netsh RemoteAccess ipx" level with three choices, "dump", "set" and "show",
    ''' each nesting the item set built by its own module. One call therefore builds all three child
    ''' sets. Only the Dump entry is marked IsLeaf and ExecuteOnDBLClick.
    ''' </summary>
    Public Function InitializeNetshRemoteAccessIPXData() As Form1.MyListviewItemsStruct
        'Initialize main listview
        With InitializeNetshRemoteAccessIPXData
            ' Upper bound 2 yields three slots, matching Count = 3.
            ReDim .Item(2)
            .Count = 3
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess ipx"

            With .Item(0)
                .NameText = "Dump"
                .Switch = "dump"
                .SyntaxID = 4
                .Index = 0
                .ExecuteOnDBLClick = True

                'Indicate that this is a leaf node so the userinterface will produce the text
                'immediately after unlinke other add command subcommands
                .IsLeaf = True

                ' Dump is marked IsLeaf yet still receives a SubListviewItems set, like the
                ' non-leaf Set and Show entries.
                .SubListviewItems = RemoteAccess_IPX_Dump.InitializeNetshRemoteAccessIPXDumpData
            End With

            With .Item(1)
                .NameText = "Set"
                .Switch = "set"
                .SyntaxID = 4
                .Index = 1

                .SubListviewItems = RemoteAccess_IPX_Set.InitializeNetshRemoteAccessIPXSetData
            End With

            With .Item(2)
                .NameText = "Show"
                .Switch = "show"
                .SyntaxID = 4
                .Index = 2

                .SubListviewItems = RemoteAccess_IPX_Show.InitializeNetshRemoteAccessIPXShowData
            End With
        End With
    End Function
End Module
