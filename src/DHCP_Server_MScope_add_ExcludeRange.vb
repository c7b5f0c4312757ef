' Fills the parameter list for Netsh DHCP Server Mscope Add ExcludeRange, the slot-0 child of the
' mscope add menu. It sets Count, allocates the three-slot array, marks the list end-of-branch
' with no selection and names its parent. It then builds the required StartIPAddress and
' EndIPAddress inputs followed by a Help entry. Each write goes into slot 0 of the array
' DHCP_Server_MScope_add allocates, so this must run after that allocation, which is the order
' that caller uses. Tree paths here carry the Netcommands_Declaration module qualifier.
Option Strict Off
Option Explicit On

Module DHCP_Server_MScope_add_ExcludeRange

    Function InitializeNetshDHCPServerMScopeAddExcludeRangeData() As Form1.MyListviewItemsStruct

        ' Count is written before the array exists. Nothing in this routine reads the entries
        ' between the two lines, but both must agree: upper bound 2 means 3 slots.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Count = 3
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item = New Form1.MyListviewItemStruct(2) {}
        ' False here, as in every parameter list in these files, against True at the menu level
        ' that leads here.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.IsEndOfBranch = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.CurrentlySelectedItem = -1 '-1 = no item is selected

        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.ParentName = "Netsh DHCP Server Mscope Add ExcludeRange"

        Dim Ai1 As Form1.MyListviewItemStruct
        Dim Ai2 As Form1.MyListviewItemStruct
        Dim Ai3 As Form1.MyListviewItemStruct

        ' Each entry is built in a fresh local and stored in the slot equal to its Index, so Ai1
        ' goes to 0, Ai2 to 1 and Ai3 to 2.
        Ai1 = New Form1.MyListviewItemStruct
        'Fill Parameters:
        Ai1.Index = 0
        Ai1.NameText = "StartIPAddress"
        Ai1.InputControlType = 1
        Ai1.IsRequired = True
        Ai1.QuoteIfSpace = True
        Ai1.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        ' StartIPAddress and EndIPAddress take SyntaxIDs 9 and 10, one and two above the 8 of the
        ' ExcludeRange menu entry. Help takes 11.
        Ai1.SyntaxID = 9
        'Assign Parameters:
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(0) = Ai1

        Ai2 = New Form1.MyListviewItemStruct
        'Fill Parameters:
        Ai2.Index = 1
        Ai2.NameText = "EndIPAddress"
        Ai2.InputControlType = 1
        Ai2.IsRequired = True
        Ai2.QuoteIfSpace = True
        Ai2.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        Ai2.SyntaxID = 10
        'Assign Parameters:

        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(1) = Ai2

        ' The Help entry leaves InputControlType and IsRequired at their defaults and uses the /?
        ' switch with the help colour.
        Ai3 = New Form1.MyListviewItemStruct
        'Fill Parameters:
        Ai3.Index = 2
        Ai3.NameText = "Help"
        Ai3.Switch = "/?"
        Ai3.ExecuteOnDBLClick = True
        Ai3.PermanentBgColor = structures.globalHelpItemBackgroundColor_
        Ai3.IsHelpItem = True
        Ai3.SyntaxID = 11
        'Assign Parameters:
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(0).SubListviewItems.Item(0).SubListviewItems.Item(2) = Ai3

    End Function

End Module
