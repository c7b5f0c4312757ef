' Builds the six-entry menu table for the NAT delete subcommands, with the same entries, order and
' flags as the add menu. AddressMapping, AddressRange, Interface and PortMapping each call another
' Initialize function for their child table while this one runs, so the returned value holds the
' full subtree. FTP and H323 carry no child table and are flagged as leaves with
' ExecuteOnDBLClick.
Option Compare Text
Option Explicit On

Module Routing_IP_NAT_Delete

    Public Function InitializeNetshRoutingIPNATDeleteData() As Form1.MyListviewItemsStruct
        Dim Routing_IP_NAT_DeleteData As New Form1.MyListviewItemsStruct
        ' Item(5) yields slots 0..5, hence Count 6; the Index on each entry repeats its slot
        ' number.
        ReDim Routing_IP_NAT_DeleteData.Item(5)
        Routing_IP_NAT_DeleteData.Count = 6
        Routing_IP_NAT_DeleteData.ExtractDataOfSelectedItemOnly = True
        ' Starts at -1, an index outside the array, so no entry is selected at first.
        Routing_IP_NAT_DeleteData.CurrentlySelectedItem = -1
        Routing_IP_NAT_DeleteData.ParentName = "Netsh Routing IP NAT Delete"

        With Routing_IP_NAT_DeleteData.Item(0)
            .NameText = "AddressMapping"
            .Switch = "Addressmapping"
            .SyntaxID = 6
            .Index = 0
            .SubListviewItems = InitializeNetshRoutingIPNATDeleteAddressMappingData()
        End With

        With Routing_IP_NAT_DeleteData.Item(1)
            .NameText = "AddressRange"
            .Switch = "addressrange"
            .SyntaxID = 6
            .Index = 1
            .SubListviewItems = InitializeNetshRoutingIPNATDeleteAddressRangeData()
        End With

        With Routing_IP_NAT_DeleteData.Item(2)
            .NameText = "FTP"
            .Switch = "ftp"
            .SyntaxID = 6
            .Index = 2
            .ExecuteOnDBLClick = True
            .IsLeaf = True
        End With

        With Routing_IP_NAT_DeleteData.Item(3)
            .NameText = "H323"
            .Switch = "H323"
            .SyntaxID = 6
            .Index = 3
            .ExecuteOnDBLClick = True
            .IsLeaf = True
        End With

        With Routing_IP_NAT_DeleteData.Item(4)
            .NameText = "Interface"
            .Switch = "interface"
            .SyntaxID = 6
            .Index = 4
            .SubListviewItems = InitializeNetshRoutingIPNATDeleteInterfaceData()
        End With

        With Routing_IP_NAT_DeleteData.Item(5)
            .NameText = "PortMapping"
            .Switch = "portmapping"
            .SyntaxID = 6
            .Index = 5
            .SubListviewItems = InitializeNetshRoutingIPNATDeletePortMappingData()
        End With

        Return Routing_IP_NAT_DeleteData
    End Function

End Module
