Option Compare Text
Option Strict Off
Option Explicit On
''' <summary>
''' Fills the sub-entries of the netsh DHCP "server" node.
''' </summary>
Module DCHP_Server

    ''' <summary>
    ''' Writes in place into the shared tree at item 7, sub-item 1, sub-item 2. That is the slot
    ''' InitializeNetshDHCPData labels "Server", so both paths must stay in step. Each entry's own
    ''' sub-branch initializer runs right after the entry is filled.
    ''' </summary>
    Public Function InitializeNetshDHCPServerData() As Form1.MyListviewItemsStruct
        '*********************DHCP Server Context listview******************
        '  The following was obtained from netsh /? after the dhcp server switch.
        '
        'add instructs the DHCP server to trust this server
        'delete instructs the DHCP server to distrust this server
        'dump lists the servers that this DHCPserver trusts
        'export exports the list of trusted servers to a file
        'import imports the list of trusted servers from a file
        'initiate initiates DHCP server service operations
        'mscope specifies that the action is performed on a multicast scope
        'scope specifies that the action is performed on a scope
        'set sets the parameters with the DHCP server service
        'show displays the parameters of the DHCP server service
        '****************************************************************************
        '****FILL IT WITH THE DATA****************************************************************************************
        '****************************************************************************************************************
        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems


            'TO AVOID AN ARRAY INDEX OUT OF BOUNDS ERROR, TAKE THE TOTAL COUNT OF THE 
            'TOTAL NUMBER OF ITEMS IN THIS BRANCH HERE:
            ReDim .Item(9)
            ' Count must equal the ReDim bound plus one: ten entries in slots 0 to 9.
            .Count = 10
            ' True for every netsh DHCP list shown, while the netdiag list sets False.
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            'now populate the direct items below this branch:
            .Item(0).NameText = "Add"
            .Item(0).Switch = "add"

            ' Entries at this level use SyntaxID 4, one above the 3 used by their parent level.
            ' Dump alone uses 5.
            .Item(0).SyntaxID = 4
            .Item(0).Index = 0
            'USED TO POPULATE THE SUBITEMS UNDER THIS BRANCH
            DHCP_Server_Server_Add.InitializeNetshDHCPServerServerAddData()

            .Item(1).NameText = "Delete"
            .Item(1).Switch = "delete"

            .Item(1).SyntaxID = 4
            .Item(1).Index = 1
            'USED TO POPULATE THE SUBITEMS UNDER THIS BRANCH
            NETSH_DHCP_Server_Server_Delete.InitializeNetshDHCPServerServerDeleteData()

            .Item(2).NameText = "Dump"
            .Item(2).Switch = "dump"

            .Item(2).SyntaxID = 5
            .Item(2).Index = 2
            ' Only Dump is marked to run on double-click at this level.
            .Item(2).ExecuteOnDBLClick = True
            'USED TO POPULATE THE SUBITEMS UNDER THIS BRANCH
            DHCP_Server_Server_Dump.InitializeNetshDHCPServerServerDumpData()

            .Item(3).NameText = "Export"
            .Item(3).Switch = "export"

            .Item(3).SyntaxID = 4
            .Item(3).Index = 3
            'USED TO POPULATE THE SUBITEMS UNDER THIS BRANCH
            DHCP_Server_Export.InitializeNetshDHCPServerServerExportData()

            .Item(4).NameText = "Import"
            .Item(4).Switch = "import"

            .Item(4).SyntaxID = 4
            .Item(4).Index = 4
            'USED TO POPULATE THE SUBITEMS UNDER THIS BRANCH
            DHCP_Server_Import.InitializeNetshDHCPServerServerImportData()

            .Item(5).NameText = "Initiate"
            .Item(5).Switch = "initiate"

            .Item(5).SyntaxID = 4
            .Item(5).Index = 5
            'USED TO POPULATE THE SUBITEMS UNDER THIS BRANCH
            DHCP_Server_Server_Initiate.InitializeNetshDHCPServerServerInitiateData()

            .Item(6).NameText = "MScope"
            .Item(6).Switch = "mscope"

            .Item(6).SyntaxID = 4
            .Item(6).Index = 6
            'USED TO POPULATE THE SUBITEMS UNDER THIS BRANCH
            DHCP_Server_MScope.InitializeNetshDHCPServerMScopeData()

            .Item(7).NameText = "Scope"
            .Item(7).Switch = "scope"

            .Item(7).SyntaxID = 4
            .Item(7).Index = 7
            'USED TO POPULATE THE SUBITEMS UNDER THIS BRANCH
            DHCP_Server_Scope.InitializeNetshDHCPDHCPServerScopeData()

            .Item(8).NameText = "Set"
            .Item(8).Switch = "set"

            .Item(8).SyntaxID = 4
            .Item(8).Index = 8
            'USED TO POPULATE THE SUBITEMS UNDER THIS BRANCH
            DHCP_Server_Server_Set.InitializeNetshDHCPServerServerSetData()

            .Item(9).NameText = "Show"
            .Item(9).Switch = "show"

            .Item(9).SyntaxID = 4
            .Item(9).Index = 9
            'USED TO POPULATE THE SUBITEMS UNDER THIS BRANCH
            DHCP_Server_Server_show.InitializeNetshDHCPServerServershowData()

        End With    '.SubListviewItems



    End Function
End Module
