' Fills the parameter list for the Netsh DHCP Add Server command inside the shared
' NetCommandsVirtualListviewTree_, four levels below the DHCP branch at Item(7).Item(1). It first
' sets the list's header fields and allocates a three-slot array. It then builds the ServerDNS,
' ServerIP and Help entries one at a time, storing each in the slot that matches its Index. Slot
' Item(0) at the level above must already exist when this runs, because every write here indexes
' through it.
Option Strict Off
Option Explicit On

Module DHCP_DHCP_Add_Server

    Function InitializeNetshDHCPDHCPAddServerData() As Form1.MyListviewItemsStruct

        ' Count must agree with the array allocated below: upper bound 2 gives slots 0, 1 and 2,
        ' so 3.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Count = 3
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.IsEndOfBranch = True
        ' -1 lies outside slots 0..2, so the list starts with no entry selected.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.ParentName = "Netsh DHCP Add Server"
        ' This allocation must come before the three slot assignments further down, because
        ' writing Item(0) into an unallocated array would fail.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item = New Form1.MyListviewItemStruct(2) {}

        Dim Ai0, Ai1, Ai2 As Form1.MyListviewItemStruct

        Ai0 = New Form1.MyListviewItemStruct
        'Fill Parameters:
        Ai0.Index = 0
        Ai0.NameText = "ServerDNS"
        Ai0.InputControlType = 1
        Ai0.IsRequired = True
        Ai0.QuoteIfSpace = True
        Ai0.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        Ai0.SyntaxID = 6
        'Assign Parameters:
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(0) = Ai0

        Ai1 = New Form1.MyListviewItemStruct
        'Fill Parameters:
        Ai1.Index = 1
        Ai1.NameText = "ServerIP"
        Ai1.InputControlType = 1
        Ai1.IsRequired = True
        Ai1.QuoteIfSpace = True
        Ai1.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        Ai1.SyntaxID = 7
        'Assign Parameters:
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(1) = Ai1

        ' The Help entry sets no InputControlType or IsRequired. It passes the /? switch and takes
        ' the help background colour instead of the group-1 colour.
        Ai2 = New Form1.MyListviewItemStruct
        'Fill Parameters:
        Ai2.Index = 2
        Ai2.NameText = "Help"
        Ai2.Switch = "/?"
        Ai2.ExecuteOnDBLClick = True
        Ai2.IsHelpItem = True
        Ai2.PermanentBgColor = structures.globalHelpItemBackgroundColor_
        Ai2.SyntaxID = 8

        'Assign Parameters:
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(2) = Ai2


    End Function

End Module
