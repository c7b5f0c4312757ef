Option Compare Text
Option Strict Off
Option Explicit On
''' <summary>
''' Fills the single entry under netsh DHCP "add".
''' </summary>
Module DHCP_DHCP_Add_Declarations

    ''' <summary>
    ''' Writes in place into the tree at item 7, sub-item 1, sub-item 0, the slot
    ''' InitializeNetshDHCPData labels "Add". Moving that entry breaks this link.
    ''' </summary>
    Public Function InitializeNetshDHCPDHCPAddData() As Form1.MyListviewItemsStruct
        '*********************DHCP DHCP Context listview******************
        '  The following was obtained from netsh /? after the dhcp add switch.
        '
        'adds a DHCP server to the list of servers authorized to run on this network.
        '****************************************************************************
        '  Usage: add server <ServerName> <ServerIP>
        '  Usage: add cachedinfo
        '    
        '    Parameter                Description
        '      server                 (Required)  Specifies the name of the DHCP Se...
        '                                         Active Directory.
        '    <ServerName>             Required as the first parameter after the pa...
        '    <ServerIP>               (Required)  Specifies the DHCP Server's IP Ad...
        '                             Hex Num>    (Optional)  Can also be specified ...
        '                                         server routers).
        '    cachedinfo               (Required)  Specifies that cached information...
        '                                         resource records) is to be used ra...
        'Remarks:
        'The first command (add server) is used to add a DHCP server to the list of servers
        'authorized to run on this network. When a DHCP server starts, it connects to the
        'directory service and looks for a list of authorized servers. IP addresses are
        'obtained through the LOC resource records, and the host name points to its domain
        'name. If the server finds that it is not on the authorized list, it does not service
        'client requests.
        'In order to add a server to the list of authorized servers, you must specify the
        'fully qualified domain name of the server and the reachable IP address of the server.
        'When you specify the IP address, you can optionally add the hexadecimal string that
        'you want to associate with the IP address.
        '****************************************************************************
        '****FILL IT WITH THE DATA****************************************************************************************
        '****************************************************************************************************************
        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems


            'TO AVOID AN ARRAY INDEX OUT OF BOUNDS ERROR, TAKE THE TOTAL COUNT OF THE 
            'TOTAL NUMBER OF ITEMS IN THIS BRANCH HERE:
            ReDim .Item(0)
            ' One entry, so Count 1 matches ReDim .Item(0). A second entry needs both values
            ' raised together.
            .Count = 1
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            'now populate the direct items below this branch:

            .Item(0).NameText = "Server"
            ' Only the "add server" form from the usage text gets an entry. "add cachedinfo" has
            ' none at this level.
            .Item(0).Switch = "Server"

            ' SyntaxID 5, two above the 3 of the "Add" entry this branch hangs under.
            .Item(0).SyntaxID = 5
            .Item(0).Index = 0
            'USED TO POPULATE THE SUBITEMS UNDER THIS BRANCH
            DHCP_DHCP_Add_Server.InitializeNetshDHCPDHCPAddServerData()


        End With    '.SubListviewItems

    End Function
End Module
