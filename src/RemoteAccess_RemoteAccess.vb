' Builds the first menu level under the remote-access context: five command entries (add, delete,
' dump, set and show), each pairing a display name with a lowercase command token in Switch.
Option Explicit On
Option Strict On

Module RemoteAccess_RemoteAccess


    Public Function InitializeNetshRemoteAccessRemoteAccessData() As Form1.MyListviewItemsStruct

        Dim NetshRemoteAccessRemoteAccessCommands As Form1.MyListviewItemsStruct
        Dim Index As Integer

        With NetshRemoteAccessRemoteAccessCommands
            ReDim .Item(4)
            .Count = 5
            ' This is set True here, while the end-of-branch parameter lists in the other modules
            ' set it False and set IsEndOfBranch True.
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess"

            Index = 0
            .Item(Index).NameText = "Add"
            .Item(Index).Switch = "add"
            .Item(Index).SyntaxID = 4
            .Item(Index).Index = 0

            Index = 1
            .Item(Index).NameText = "Delete"
            .Item(Index).Switch = "delete"
            .Item(Index).SyntaxID = 4
            .Item(Index).Index = 1

            Index = 2
            .Item(Index).NameText = "Dump"
            .Item(Index).Switch = "dump"
            .Item(Index).SyntaxID = 4
            .Item(Index).Index = 2
            ' Dump is the only entry in this list that runs on double-click and is marked as a
            ' leaf; the other four have neither flag set.
            .Item(Index).ExecuteOnDBLClick = True
            .Item(Index).IsLeaf = True

            Index = 3
            .Item(Index).NameText = "Set"
            .Item(Index).Switch = "set"
            .Item(Index).SyntaxID = 4
            .Item(Index).Index = 3

            Index = 4
            .Item(Index).NameText = "Show"
            .Item(Index).Switch = "show"
            .Item(Index).SyntaxID = 4
            .Item(Index).Index = 4

        End With

        InitializeNetshRemoteAccessRemoteAccessData = NetshRemoteAccessRemoteAccessCommands

    End Function

End Module
