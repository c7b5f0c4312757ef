Option Compare Text
Option Strict On
Option Explicit On
Module Netsh_AAAA_Show

    ''' <summary>
    ''' Builds the seven subcommands under Netsh AAAA Show. Six of them get their own parameter list
    ''' from the Show_* modules, and Version gets none.
    ''' </summary>
    Public Function InitializeNetshAAAAShowData() As Form1.MyListviewItemsStruct

        ' The array must exist before any Item(n) below is written. Upper bound 6 gives seven
        ' slots, matching Count = 7.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item = New Form1.MyListviewItemStruct(6) {}
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Count = 7
        ' True on this branch, as on the Set branch. The lists under each subcommand set it to
        ' False.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.IsEndOfBranch = False
        ' -1 lies outside the slot range 0..6, so no subcommand starts as the current one.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.CurrentlySelectedItem = -1

        'Netsh Show aaaa (Level 4)
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(0).NameText = "Clients"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(0).Switch = "Clients"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(0).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(0).SyntaxID = 4
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(0).Index = 0
        ' The called function returns a new struct, so this assignment replaces the whole child
        ' list. Anything set on it before this line would be lost.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(0).SubListviewItems = InitializeNetshAAAAShowClientsData()

        'Netsh Show aaaa (Level 4)
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(1).NameText = "Config"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(1).Switch = "Config"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(1).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(1).SyntaxID = 4
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(1).Index = 1
        ' This Config is a separate node from the Set Config node, and it has its own output and
        ' help list.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(1).SubListviewItems = InitializeNetshAAAAShowConfigData()

        'Netsh Show aaaa (Level 4)
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(2).NameText = "ConReqPolicies"
        ' Label and token differ here: the list shows ConReqPolicies, but the command gets
        ' connection_request_policies.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(2).Switch = "connection_request_policies"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(2).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(2).SyntaxID = 4
        ' Index must equal the slot number, as for every entry in this list.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(2).Index = 2
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(2).SubListviewItems = InitializeNetshAAAAShowConReqPoliciesData()

        'Netsh Show aaaa (Level 4)
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(3).NameText = "Logging"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(3).Switch = "logging"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(3).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(3).SyntaxID = 4
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(3).Index = 3
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(3).SubListviewItems = InitializeNetshAAAAShowLoggingData()

        'Netsh Show aaaa (Level 4)
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(4).NameText = "RemAccPolicies"
        ' The list shows RemAccPolicies, but the command gets remote_access_policies.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(4).Switch = "remote_access_policies"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(4).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(4).SyntaxID = 4
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(4).Index = 4
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(4).SubListviewItems = InitializeNetshAAAAShowRemAccPoliciesData()

        'Netsh Show aaaa (Level 4)
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(5).NameText = "ServerSettings"
        ' The list shows ServerSettings, but the command gets server_settings, the same token the
        ' Set Config Type combo offers.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(5).Switch = "server_settings"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(5).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(5).SyntaxID = 4
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(5).Index = 5
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(5).SubListviewItems = InitializeNetshAAAAShowServerSettingsData()

        'Netsh Show aaaa (Level 4)
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(6).NameText = "Version"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(6).Switch = "version"
        ' Version is marked as a leaf and gets no child list, unlike the six entries above it.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(6).IsLeaf = True
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(6).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(6).SyntaxID = 4
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(6).Index = 6

    End Function

End Module
