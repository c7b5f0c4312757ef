''' <summary>
''' Builds the netsh branch of the global command tree, which sits at slot 7 of the top-level list.
''' It allocates fifteen child slots, then fills each child in turn with its label, its Switch where
''' it has one, a shared SyntaxID of 2 and its index. It then hands the child's subtree to that
''' context's own initializer. Children 0 through 5 are filled by initializers whose results are not
''' stored here, while children 6 through 14 receive the returned list directly. No return value is
''' set, so the effect of the function lies in the shared tree.
''' </summary>
Module Netsh_Declarations
    Public Function InitializeNetshData() As Form1.MyListviewItemsStruct
        ' Assigning a new 15-slot array (upper bound 14) replaces any earlier netsh subtree. This
        ' must come first, because every later line, and initializers such as the IPSec policy
        ' builders, index into this array.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item = New Form1.MyListviewItemStruct(14) {}
        ' Count is kept equal to the array length of 15; adding a context means raising both.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Count = 15
        ' At this level ExtractDataOfSelectedItemOnly is True, whereas the leaf parameter lists
        ' built by the other initializers set it to False.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        ' -1 falls outside the 0..14 range, so it refers to no context.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.CurrentlySelectedItem = -1

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).NameText = "AAAA"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).Switch = "aaaa"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).SyntaxID = 2
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(0).Index = 0
        ' This call's return value, if any, is not used here, so anything it builds for the AAAA
        ' child has to be written into the tree by the call itself.
        InitializeNetshAAAAData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).NameText = "DHCP"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).Switch = "dhcp"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SyntaxID = 2
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).Index = 1
        InitializeNetshDHCPData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).NameText = "Diagnostics"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).Switch = "diag"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).SyntaxID = 2
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(2).Index = 2
        InitializeNetshDiagnosticsData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).NameText = "Interface"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).Switch = "interface"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).SyntaxID = 2
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(3).Index = 3
        InitializeNetshInterfaceData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).NameText = "IPSecurity"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).Switch = "ipsec"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SyntaxID = 2
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).Index = 4
        ' The IPSecurity context is placed in slot 4 before its initializer runs. The main-mode
        ' and quick-mode policy builders reach their nodes through
        ' Item(7).SubListviewItems.Item(4), so moving this slot would send them to the wrong node.
        InitializeNetshIPSecurityData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).NameText = "NetworkBridge"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).Switch = "bridge"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).SyntaxID = 2
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(5).Index = 5
        ' NetworkBridge is the last child whose initializer result is ignored. From RemoteAccess
        ' on, each call's returned list is stored as that child's SubListviewItems.
        InitializeNetshNetworkBridgeData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(6).NameText = "RemoteAccess"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(6).Switch = "ras"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(6).SyntaxID = 2
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(6).Index = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(6).SubListviewItems = InitializeNetshRemoteAccessData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(7).NameText = "Routing"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(7).Switch = "routing"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(7).SyntaxID = 2
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(7).Index = 7
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(7).SubListviewItems = InitializeNetshRoutingData()


        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(8).NameText = "RPC"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(8).Switch = "rpc"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(8).SyntaxID = 2
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(8).Index = 8
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(8).SubListviewItems = InitializeNetshRPCData()


        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(9).NameText = "WINS"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(9).Switch = "wins"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(9).SyntaxID = 2
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(9).Index = 9
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(9).SubListviewItems = InitializeNetshWINSData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(10).NameText = "RemoteMachine"
        ' RemoteMachine has no Switch assigned and is marked NoExecute, unlike its neighbouring
        ' children.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(10).SyntaxID = 2
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(10).Index = 10
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(10).NoExecute = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(10).SubListviewItems = InitializeNetshRemoteComputerData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(11).NameText = "Dump"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(11).Switch = "dump"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(11).SyntaxID = 2
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(11).Index = 11
        ' Dump is the only child here that sets ExecuteOnDBLClick, as the Help items in the leaf
        ' lists do.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(11).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(11).SubListviewItems = InitializeNetshDumpData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(12).NameText = "Execute"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(12).Switch = "exec"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(12).SyntaxID = 2
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(12).Index = 12
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(12).SubListviewItems = InitializeNetshExecuteData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(13).NameText = "Helper"
        ' Helper, like RemoteMachine, has no Switch assigned.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(13).SyntaxID = 2
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(13).Index = 13
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(13).SubListviewItems = InitializeNetshHelperData()


        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(14).NameText = "Show"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(14).Switch = "show"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(14).SyntaxID = 2
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(14).Index = 14
        ' Show, at slot 14, uses the last index the 15-slot array allows. A sixteenth context
        ' needs the array and Count enlarged first.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(14).SubListviewItems = InitializeNetshShowData()

    End Function

End Module
