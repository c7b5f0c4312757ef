' Builds the menu level for Netsh RemoteAccess Set with three entries, Tracing, AuthMode and User.
' Each entry's child structure is built at once by calling its builder, so one call here runs all
' three builders.
Option Compare Text
Option Explicit On
Option Strict On

Module RemoteAccess_RemoteAccess_Set

    Public Function InitializeNetshRemoteAccessRemoteAccessSetData() As Form1.MyListviewItemsStruct

        Const ITEMS_COUNT As Int32 = 3
        With InitializeNetshRemoteAccessRemoteAccessSetData
            ' The upper bound ITEMS_COUNT - 1 gives slots 0 to 2 to match Count.
            ReDim .Item(ITEMS_COUNT - 1)
            .Count = ITEMS_COUNT
            .ExtractDataOfSelectedItemOnly = True
            ' -1 lies outside the array, so no entry starts as selected.
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess Set"

            ' No entry at this level is flagged IsLeaf or ExecuteOnDBLClick; each one only leads
            ' to its child list.
            .Item(0).NameText = "Tracing"
            .Item(0).Switch = "tracing"
            .Item(0).SyntaxID = 6
            .Item(0).Index = 0
            .Item(0).SubListviewItems = InitializeNetshRemoteAccessRemoteAccessSetTracingData()

            .Item(1).NameText = "AuthMode"
            .Item(1).Switch = "authmode"
            .Item(1).SyntaxID = 6
            .Item(1).Index = 1
            .Item(1).SubListviewItems = InitializeNetshRemoteAccessRemoteAccessSetAuthModeData()

            .Item(2).NameText = "User"
            .Item(2).Switch = "user"
            .Item(2).SyntaxID = 6
            .Item(2).Index = 2
            .Item(2).SubListviewItems = InitializeNetshRemoteAccessRemoteAccessSetUserData()
        End With
    End Function
End Module
