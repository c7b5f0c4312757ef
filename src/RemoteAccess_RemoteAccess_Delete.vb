' Builds the menu level for Netsh RemoteAccess Delete as a four-entry structure. Each entry's
' SubListviewItems comes from calling a child builder, so one call to this function runs the
' AuthType, Link, MultiLink and RegisteredServer builders and nests their results. These entries
' carry no input control, only a name, a switch and a child list.
Option Compare Text
Option Explicit On
Option Strict On

Module RemoteAccess_RemoteAccess_Delete

    Public Function InitializeNetshRemoteAccessRemoteAccessDeleteData() As Form1.MyListviewItemsStruct

        Const ITEMS_COUNT As Int32 = 4
        With InitializeNetshRemoteAccessRemoteAccessDeleteData
            ' The upper bound ITEMS_COUNT - 1 gives slots 0 to 3 to match Count, so the two must
            ' be changed together.
            ReDim .Item(ITEMS_COUNT - 1)
            .Count = ITEMS_COUNT
            .ExtractDataOfSelectedItemOnly = True
            ' -1 is outside the array, so it means that no entry is selected yet.
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess Delete"

            .Item(0).NameText = "AuthType"
            .Item(0).Switch = "authtype"
            .Item(0).SyntaxID = 6
            .Item(0).Index = 0
            .Item(0).SubListviewItems = InitializeNetshRemoteAccessRemoteAccessDeleteAuthTypeData()

            .Item(1).NameText = "Link"
            .Item(1).Switch = "link"
            .Item(1).SyntaxID = 6
            .Item(1).Index = 1
            .Item(1).SubListviewItems = InitializeNetshRemoteAccessRemoteAccessDeleteLinkData()

            .Item(2).NameText = "MultiLink"
            .Item(2).Switch = "multilink"
            .Item(2).SyntaxID = 6
            .Item(2).Index = 2
            .Item(2).SubListviewItems = InitializeNetshRemoteAccessRemoteAccessDeleteMultiLinkData()

            .Item(3).NameText = "RegisteredServer"
            .Item(3).Switch = "registeredserver"
            .Item(3).SyntaxID = 6
            .Item(3).Index = 3
            ' RegisteredServer is the only entry here flagged for double-click execution and as a
            ' leaf.
            .Item(3).ExecuteOnDBLClick = True
            .Item(3).IsLeaf = True
            .Item(3).SubListviewItems = InitializeNetshRemoteAccessRemoteAccessDeleteRegisteredServerData()
        End With
    End Function
End Module
