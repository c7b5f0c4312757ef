' Builds the list of show subcommands for remote access: nine entries, each set to run on
' double-click and marked as a leaf. Three of them (RegisteredServer, Tracing and User) also get a
' nested parameter list from another module's initializer, so running this function builds those
' sub-lists as well. Each entry's Index is set to its own array position.
Option Explicit On
Option Strict On

Module RemoteAccess_RemoteAccess_Show

    Public Function InitializeNetshRemoteAccessRemoteAccessShowData() As Form1.MyListviewItemsStruct
        Dim Data As Form1.MyListviewItemsStruct
        Dim Index As Integer

        With Data
            ' Upper bound 8 gives nine slots, 0 through 8, which is why Count is 9, and the two
            ' must stay in step when entries are added or removed.
            ReDim .Item(8)
            .Count = 9
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            ' Every SyntaxID in this list is 6, the same value for all nine commands.
            .ParentName = "Netsh RemoteAccess Show"


            Index = 0
            .Item(Index).NameText = "ActiveServers"
            .Item(Index).Switch = "activeservers"
            .Item(Index).SyntaxID = 6
            .Item(Index).Index = 0
            .Item(Index).ExecuteOnDBLClick = True
            .Item(Index).IsLeaf = True

            Index = 1
            .Item(Index).NameText = "AuthMode"
            .Item(Index).Switch = "authmode"
            .Item(Index).SyntaxID = 6
            .Item(Index).Index = 1
            .Item(Index).ExecuteOnDBLClick = True
            .Item(Index).IsLeaf = True

            Index = 2
            .Item(Index).NameText = "AuthType"
            .Item(Index).Switch = "authtype"
            .Item(Index).SyntaxID = 6
            .Item(Index).Index = 2
            .Item(Index).ExecuteOnDBLClick = True
            .Item(Index).IsLeaf = True

            Index = 3
            .Item(Index).NameText = "Client"
            .Item(Index).Switch = "client"
            .Item(Index).SyntaxID = 6
            .Item(Index).Index = 3
            .Item(Index).ExecuteOnDBLClick = True
            .Item(Index).IsLeaf = True

            Index = 4
            .Item(Index).NameText = "Link"
            .Item(Index).Switch = "link"
            .Item(Index).SyntaxID = 6
            .Item(Index).Index = 4
            .Item(Index).ExecuteOnDBLClick = True
            .Item(Index).IsLeaf = True

            Index = 5
            .Item(Index).NameText = "MultiLink"
            .Item(Index).Switch = "multilink"
            .Item(Index).SyntaxID = 6
            .Item(Index).Index = 5
            .Item(Index).ExecuteOnDBLClick = True
            .Item(Index).IsLeaf = True

            Index = 6
            .Item(Index).NameText = "RegisteredServer"
            .Item(Index).Switch = "registeredserver"
            .Item(Index).SyntaxID = 6
            .Item(Index).Index = 6
            .Item(Index).ExecuteOnDBLClick = True
            .Item(Index).IsLeaf = True
            ' This entry has IsLeaf True and also carries a sub-list, whose parameters come from a
            ' separate initializer called right here, once on each call of this function.
            .Item(Index).SubListviewItems = InitializeNetshRemoteAccessRemoteAccessShowRegisteredServerData()

            Index = 7
            .Item(Index).NameText = "Tracing"
            .Item(Index).Switch = "tracing"
            .Item(Index).SyntaxID = 6
            .Item(Index).Index = 7
            .Item(Index).ExecuteOnDBLClick = True
            .Item(Index).IsLeaf = True
            ' The Tracing sub-list holds a Component text field and a help entry, built by
            ' InitializeNetshRemoteAccessRemoteAccessShowTracingData.
            .Item(Index).SubListviewItems = InitializeNetshRemoteAccessRemoteAccessShowTracingData()

            Index = 8
            .Item(Index).NameText = "User"
            .Item(Index).Switch = "user"
            .Item(Index).SyntaxID = 6
            .Item(Index).Index = 8
            .Item(Index).ExecuteOnDBLClick = True
            .Item(Index).IsLeaf = True
            ' The User sub-list holds a name field, a permit/report mode combo and a help entry.
            .Item(Index).SubListviewItems = InitializeNetshRemoteAccessRemoteAccessShowUserData()


        End With

        InitializeNetshRemoteAccessRemoteAccessShowData = Data

    End Function

End Module
