' Fills the parameter list for Netsh DHCP Server Mscope Add IPRange, the slot-1 child of the
' mscope add menu. The list header is set first: Count, a three-slot array, end-of-branch, no
' selection and the parent name. Then three entries follow: required StartIPAddress and
' EndIPAddress inputs and a Help entry. Its fields and SyntaxIDs match the ExcludeRange list
' exactly, and only the slot index and ParentName differ. It writes into slot 1 of the array built
' by DHCP_Server_MScope_add, so that array needs at least two slots first.
Option Strict Off
Option Explicit On

Module DHCP_Server_MScope_add_IPRange

    Function InitializeNetshDHCPServerMScopeAddIPRangeData() As Form1.MyListviewItemsStruct

        ' Count 3 must match the allocation on the next line, where upper bound 2 gives slots 0, 1
        ' and 2.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Count = 3
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item = New Form1.MyListviewItemStruct(2) {}
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        ' Marked end-of-branch, and no entry here receives SubListviewItems of its own.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.IsEndOfBranch = True
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.CurrentlySelectedItem = -1 '-1 = no item is selected

        ' ParentName is a fixed literal and is not assembled from the NameText or Switch values
        ' above it.
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.ParentName = "Netsh DHCP Server Mscope Add IPRange"

        Dim Ai1 As Form1.MyListviewItemStruct
        Dim Ai2 As Form1.MyListviewItemStruct
        Dim Ai3 As Form1.MyListviewItemStruct

        ' Entries are stored in ascending slot order, and each slot equals the entry's Index
        ' field.
        Ai1 = New Form1.MyListviewItemStruct
        'Fill Parameters:
        Ai1.Index = 0
        Ai1.NameText = "StartIPAddress"
        Ai1.InputControlType = 1
        Ai1.IsRequired = True
        Ai1.QuoteIfSpace = True
        Ai1.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        ' SyntaxIDs 9 and 10 for the two address inputs are the same values the ExcludeRange list
        ' uses.
        Ai1.SyntaxID = 9
        'Assign Parameters:
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(0) = Ai1

        Ai2 = New Form1.MyListviewItemStruct
        'Fill Parameters:
        Ai2.Index = 1
        Ai2.NameText = "EndIPAddress"
        Ai2.InputControlType = 1
        Ai2.IsRequired = True
        Ai2.QuoteIfSpace = True
        Ai2.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        ' EndIPAddress is required like StartIPAddress, so both inputs carry IsRequired and
        ' QuoteIfSpace.
        Ai2.SyntaxID = 10
        'Assign Parameters:

        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(1) = Ai2

        ' The Help entry is the last slot, 2, and takes SyntaxID 11 with the /? switch and help
        ' colour.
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
        Netcommands_Declaration.NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(0).SubListviewItems.Item(1).SubListviewItems.Item(2) = Ai3


    End Function

End Module
