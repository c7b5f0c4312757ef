Module Netsh_Declarations
    ''' <summary>
    ''' Builds the fifteen netsh contexts under Item(7) of the global tree. The deeper initializers
    ''' index into this array, so it must be allocated before they run.
    ''' </summary>
    Public Function InitializeNetshData() As Form1.MyListviewItemsStruct
        ' An upper bound of 14 gives 15 slots, matching the Count on the next line. This replaces
        ' any subtree already stored here.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item = New Form1.MyListviewItemStruct(14) {}
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Count = 15
        ' This is True at the context level, while the parameter lists below it set False.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        ' -1 means no context is selected at start.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.CurrentlySelectedItem = -1

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).NameText = "AAAA"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).Switch = "aaaa"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).SyntaxID = 2
        ' For all fifteen entries, Index equals the slot number. Inserting a context means
        ' renumbering every later Index and raising Count.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(0).Index = 0
        ' The result is discarded here and for the next four contexts, so the subtree under this
        ' slot must be filled by the call itself through the global tree. It relies on the array
        ' allocated above.
        InitializeNetshAAAAData()

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(1).NameText = "DHCP"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(1).Switch = "dhcp"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(1).SyntaxID = 2
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(1).Index = 1
        InitializeNetshDHCPData()

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).NameText = "Diagnostics"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).Switch = "diag"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).SyntaxID = 2
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(2).Index = 2
        InitializeNetshDiagnosticsData()

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).NameText = "Interface"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).Switch = "interface"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).SyntaxID = 2
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(3).Index = 3
        InitializeNetshInterfaceData()

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).NameText = "IPSecurity"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).Switch = "ipsec"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).SyntaxID = 2
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(4).Index = 4
        ' The IPSecurity subtree, including the Dynamic Add MMPolicy and QMPolicy lists, is
        ' reached through this slot.
        InitializeNetshIPSecurityData()

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(5).NameText = "NetworkBridge"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(5).Switch = "bridge"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(5).SyntaxID = 2
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(5).Index = 5
        InitializeNetshNetworkBridgeData()

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(6).NameText = "RemoteAccess"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(6).Switch = "ras"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(6).SyntaxID = 2
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(6).Index = 6
        ' From here on, each initializer returns its list, and the list is stored as the entry's
        ' SubListviewItems.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(6).SubListviewItems = InitializeNetshRemoteAccessData()

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(7).NameText = "Routing"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(7).Switch = "routing"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(7).SyntaxID = 2
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(7).Index = 7
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(7).SubListviewItems = InitializeNetshRoutingData()


        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(8).NameText = "RPC"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(8).Switch = "rpc"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(8).SyntaxID = 2
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(8).Index = 8
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(8).SubListviewItems = InitializeNetshRPCData()


        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(9).NameText = "WINS"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(9).Switch = "wins"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(9).SyntaxID = 2
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(9).Index = 9
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(9).SubListviewItems = InitializeNetshWINSData()

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(10).NameText = "RemoteMachine"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(10).SyntaxID = 2
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(10).Index = 10
        ' Unlike the contexts around it, RemoteMachine sets no Switch and is flagged NoExecute.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(10).NoExecute = True
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(10).SubListviewItems = InitializeNetshRemoteComputerData()

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(11).NameText = "Dump"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(11).Switch = "dump"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(11).SyntaxID = 2
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(11).Index = 11
        ' Dump is the only context in this list with ExecuteOnDBLClick set.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(11).ExecuteOnDBLClick = True
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(11).SubListviewItems = InitializeNetshDumpData()

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(12).NameText = "Execute"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(12).Switch = "exec"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(12).SyntaxID = 2
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(12).Index = 12
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(12).SubListviewItems = InitializeNetshExecuteData()

        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(13).NameText = "Helper"
        ' Helper, like RemoteMachine, sets no Switch.
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(13).SyntaxID = 2
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(13).Index = 13
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(13).SubListviewItems = InitializeNetshHelperData()


        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(14).NameText = "Show"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(14).Switch = "show"
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(14).SyntaxID = 2
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(14).Index = 14
        NetCommandsVirtualListviewTrEE_.Item(7).SubListviewItems.Item(14).SubListviewItems = InitializeNetshShowData()

    End Function

End Module
