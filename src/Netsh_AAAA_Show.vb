' Builds the AAAA Show menu at tree path 7/0/2 of the shared NetCommandsVirtualListviewTree_ as a
' seven-slot array of subcommand entries. Each entry gets a label, a Switch, a SyntaxID and an
' Index equal to its slot. Six entries take their parameter lists from the
' InitializeNetshAAAAShow...Data builders, each of which returns a fresh two-row list (output file
' and help) that is stored as that entry's SubListviewItems. The seventh, Version, is marked as a
' leaf and gets no list. The code expects index 2 under tree path 7/0 to exist before it runs.
Option Compare Text
Option Strict On
Option Explicit On
Module Netsh_AAAA_Show

    Public Function InitializeNetshAAAAShowData() As Form1.MyListviewItemsStruct

        ' Upper bound 6 gives seven slots, 0 to 6, one per subcommand below. Count is set to 7 to
        ' match, so the two must change together.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item = New Form1.MyListviewItemStruct(6) {}
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Count = 7
        ' The parameter lists returned by the builders set this False and IsEndOfBranch True,
        ' while this menu level sets the opposite pair.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.IsEndOfBranch = False
        ' -1 lies outside the valid slots 0 to 6, so no entry starts out selected.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.CurrentlySelectedItem = -1

        'Netsh Show aaaa (Level 4)
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(0).NameText = "Clients"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(0).Switch = "Clients"
        ' Every entry at this level sets ExecuteOnDBLClick, including the ones that also carry a
        ' parameter list.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(0).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(0).SyntaxID = 4
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(0).Index = 0
        ' The returned list is assigned whole into this entry. The builder sets Count 2 and fills
        ' slots 0 and 1 itself, so nothing here sizes it.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems = InitializeNetshAAAAShowClientsData()

        'Netsh Show aaaa (Level 4)
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(1).NameText = "Config"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(1).Switch = "Config"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(1).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(1).SyntaxID = 4
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(1).Index = 1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems = InitializeNetshAAAAShowConfigData()

        'Netsh Show aaaa (Level 4)
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(2).NameText = "ConReqPolicies"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(2).Switch = "connection_request_policies"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(2).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(2).SyntaxID = 4
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(2).Index = 2
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems = InitializeNetshAAAAShowConReqPoliciesData()

        'Netsh Show aaaa (Level 4)
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(3).NameText = "Logging"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(3).Switch = "logging"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(3).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(3).SyntaxID = 4
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(3).Index = 3
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems = InitializeNetshAAAAShowLoggingData()

        'Netsh Show aaaa (Level 4)
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(4).NameText = "RemAccPolicies"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(4).Switch = "remote_access_policies"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(4).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(4).SyntaxID = 4
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(4).Index = 4
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems = InitializeNetshAAAAShowRemAccPoliciesData()

        'Netsh Show aaaa (Level 4)
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(5).NameText = "ServerSettings"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(5).Switch = "server_settings"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(5).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(5).SyntaxID = 4
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(5).Index = 5
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(5).SubListviewItems = InitializeNetshAAAAShowServerSettingsData()

        'Netsh Show aaaa (Level 4)
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(6).NameText = "Version"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(6).Switch = "version"
        ' Version is the only entry flagged IsLeaf and the only one whose SubListviewItems is
        ' never assigned here.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(6).IsLeaf = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(6).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(6).SyntaxID = 4
        ' Index 6 is the last slot, so this entry completes the array allocated above.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(6).Index = 6

    End Function

End Module
