' Fills the two-entry list under the DHCP Server menu entry in slot 2 of the DHCP branch: a
' required Server input followed by a Help entry. The list is marked end-of-branch and starts with
' no selection. DHCP_DHCP_Declarations calls this routine right after filling the entry above,
' which it marks NoExecute.
Option Strict Off
Option Explicit On

Module DHCP_DHCP_Server

    Function InitializeNetshDHCPDHCPServerData() As Form1.MyListviewItemsStruct

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Count = 2
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.IsEndOfBranch = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.ParentName = "Netsh DHCP Server"
        ' Upper bound 1 gives slots 0 and 1, which matches Count = 2.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item = New Form1.MyListviewItemStruct(1) {}


        Dim Ai1 As Form1.MyListviewItemStruct
        Dim Ai2 As Form1.MyListviewItemStruct

        Ai1 = New Form1.MyListviewItemStruct
        'Fill Parameters:
        Ai1.Index = 0
        Ai1.NameText = "Server"
        Ai1.InputControlType = 1
        Ai1.IsRequired = True
        ' Among these files, Flag4 is set only on this entry. The Server entries under Delete and
        ' Show leave it unset.
        Ai1.Flag4 = True
        Ai1.QuoteIfSpace = True
        Ai1.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        Ai1.SyntaxID = 5
        'Assign Parameters:
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(0) = Ai1

        Ai2 = New Form1.MyListviewItemStruct
        'Fill Parameters:
        Ai2.Index = 1
        Ai2.NameText = "Help"
        Ai2.Switch = "/?"
        Ai2.ExecuteOnDBLClick = True
        Ai2.IsHelpItem = True
        Ai2.PermanentBgColor = structures.globalHelpItemBackgroundColor_
        ' SyntaxID 6 here differs from the 8 used by the Help entries of the Add Server and Delete
        ' Server lists.
        Ai2.SyntaxID = 6
        'Assign Parameters:
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(1) = Ai2

    End Function

End Module
