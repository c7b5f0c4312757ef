' Fills the parameter list for Netsh DHCP Delete Server, one level below the Delete menu entry
' built by DHCP_DHCP_Delete. The list is marked as the end of a branch and starts unselected.
' Three entries are then built in order: required ServerDNS and ServerIP inputs, and a Help entry
' carrying the /? switch. It matches DHCP_DHCP_Add_Server field for field, including SyntaxIDs 6,
' 7 and 8, and differs only in its tree path and ParentName.
Option Strict Off
Option Explicit On

Module DHCP_DHCP_Delete_Server

    Function InitializeNetshDHCPDHCPDeleteServerData() As Form1.MyListviewItemsStruct

        ' Count 3 matches the array allocated below, whose upper bound of 2 gives slots 0, 1 and
        ' 2.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Count = 3
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ' Set on this parameter list, whose entries get no SubListviewItems of their own here.
        ' ExtractDataOfSelectedItemOnly is False at this level, unlike the menu levels above.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.ParentName = "Netsh DHCP Delete Server"
        ' This must run before the slot assignments. Ai1 through Ai3 go into slots 0 through 2,
        ' each slot equal to that entry's Index.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item = New Form1.MyListviewItemStruct(2) {}

        Dim Ai1 As Form1.MyListviewItemStruct
        Dim Ai2 As Form1.MyListviewItemStruct
        Dim Ai3 As Form1.MyListviewItemStruct

        Ai1 = New Form1.MyListviewItemStruct
        'Fill Parameters:
        Ai1.Index = 0
        Ai1.NameText = "ServerDNS"
        Ai1.InputControlType = 1
        Ai1.IsRequired = True
        Ai1.QuoteIfSpace = True
        Ai1.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        Ai1.SyntaxID = 6
        'Assign Parameters:
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(0) = Ai1

        Ai2 = New Form1.MyListviewItemStruct
        'Fill Parameters:
        Ai2.Index = 1
        Ai2.NameText = "ServerIP"
        Ai2.InputControlType = 1
        Ai2.IsRequired = True
        Ai2.QuoteIfSpace = True
        Ai2.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        Ai2.SyntaxID = 7
        'Assign Parameters:

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(1) = Ai2

        ' Like the other Help entries, it takes the help colour and the /? switch and sets neither
        ' InputControlType nor IsRequired.
        Ai3 = New Form1.MyListviewItemStruct
        'Fill Parameters:
        Ai3.Index = 2
        Ai3.NameText = "Help"
        Ai3.Switch = "/?"
        Ai3.ExecuteOnDBLClick = True
        Ai3.IsHelpItem = True
        Ai3.PermanentBgColor = structures.globalHelpItemBackgroundColor_
        Ai3.SyntaxID = 8
        'Assign Parameters:
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(2) = Ai3

    End Function

End Module
