Option Compare Text
Option Strict Off
Option Explicit On
''' <summary>
''' Fills the top-level netsh DHCP node and calls the builder for each of its branches.
''' </summary>
Module DHCP_Declarations
#Region "DHCP_API"

#Region "dhcp DchpAPI"

#Region "netsh DCHP"
    '****************************DHCP/netsh/DHCP  DHCP ********************************************
    Public Function InitializeNetshDHCPData() As Form1.MyListviewItemsStruct
        '****FILL IT WITH THE DATA****************************************************************************************
        '****************************************************************************************************************
        With Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems


            'TO AVOID AN ARRAY INDEX OUT OF BOUNDS ERROR, TAKE THE TOTAL COUNT OF THE 
            'TOTAL NUMBER OF ITEMS IN THIS BRANCH HERE:
            ReDim .Item(3)
            ' Count 4 matches ReDim .Item(3), for slots 0 to 3.
            .Count = 4
            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1
            'now populate the direct items below this branch:
            .Item(0).NameText = "Add"
            .Item(0).Switch = "add"

            ' All four entries at this level use SyntaxID 3.
            .Item(0).SyntaxID = 3
            .Item(0).Index = 0
            'USED TO POPULATE THE SUBITEMS UNDER THIS BRANCH
            DHCP_DHCP_Add_Declarations.InitializeNetshDHCPDHCPAddData()

            .Item(1).NameText = "Delete"
            .Item(1).Switch = "delete"

            .Item(1).SyntaxID = 3
            .Item(1).Index = 1
            'USED TO POPULATE THE SUBITEMS UNDER THIS BRANCH
            DHCP_DHCP_Delete.InitializeNetshDHCPDHCPDeleteData()

            ' This entry must stay at slot 2. InitializeNetshDHCPServerData writes to sub-item 2
            ' directly, so moving it would fill the wrong node.
            .Item(2).NameText = "Server"
            .Item(2).Switch = "server"

            .Item(2).SyntaxID = 3
            .Item(2).Index = 2
            'USED TO POPULATE THE SUBITEMS UNDER THIS BRANCH
            DCHP_Server.InitializeNetshDHCPServerData()

            .Item(3).NameText = "Show"
            .Item(3).Switch = "show"

            .Item(3).SyntaxID = 3
            .Item(3).Index = 3
            'USED TO POPULATE THE SUBITEMS UNDER THIS BRANCH
            DHCP_DHCP_Show.InitializeNetshDHCPDHCPShowData()


        End With    '.SubListviewItems


    End Function
#End Region


#End Region
#End Region
End Module
