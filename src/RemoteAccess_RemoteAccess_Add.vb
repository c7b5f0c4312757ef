' Builds the menu level for Netsh RemoteAccess Add as a four-entry structure and returns it
' through the function's own return variable. Each entry's SubListviewItems is filled by calling a
' child builder, so one call to this function also runs all four child builders and nests their
' results. No input control is set on these entries; they only name a sub-command.
Option Compare Text
Option Explicit On
Option Strict On

Module RemoteAccess_RemoteAccess_Add

    Public Function InitializeNetshRemoteAccessRemoteAccessAddData() As Form1.MyListviewItemsStruct

        Const ITEMS_COUNT As Int32 = 4
        With InitializeNetshRemoteAccessRemoteAccessAddData
            ' The upper bound ITEMS_COUNT - 1 gives slots 0 to 3, which matches Count, so the two
            ' must change together.
            ReDim .Item(ITEMS_COUNT - 1)
            .Count = ITEMS_COUNT
            .ExtractDataOfSelectedItemOnly = True
            ' A value of -1 cannot be a valid array slot, so it cannot collide with a real entry.
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh RemoteAccess Add"

            .Item(0).NameText = "AuthType"
            .Item(0).Switch = "authtype"
            .Item(0).SyntaxID = 6
            .Item(0).Index = 0
            .Item(0).SubListviewItems = InitializeNetshRemoteAccessRemoteAccessAddAuthTypeData()

            .Item(1).NameText = "Link"
            .Item(1).Switch = "link"
            .Item(1).SyntaxID = 6
            .Item(1).Index = 1
            .Item(1).SubListviewItems = InitializeNetshRemoteAccessRemoteAccessAddLinkData()

            .Item(2).NameText = "MultiLink"
            .Item(2).Switch = "multilink"
            .Item(2).SyntaxID = 6
            .Item(2).Index = 2
            .Item(2).SubListviewItems = InitializeNetshRemoteAccessRemoteAccessAddMultiLinkData()

            .Item(3).NameText = "RegisteredServer"
            .Item(3).Switch = "registeredserver"
            .Item(3).SyntaxID = 6
            .Item(3).Index = 3
            ' Only this last entry is marked for double-click execution and as a leaf.
            .Item(3).ExecuteOnDBLClick = True
            .Item(3).IsLeaf = True
            .Item(3).SubListviewItems = InitializeNetshRemoteAccessRemoteAccessAddRegisteredServerData()
        End With
    End Function
End Module
