' Builds the one-entry menu for deleting an automatic DHCP exclusion. It attaches the leaf list
' from InitializeNetshRoutingIPAutoDHCPDeleteExclusionData under the exclusion switch.
Option Compare Text
Option Strict Off
Option Explicit On


Module Routing_IP_AutoDHCP_Delete

    Public Function InitializeNetshRoutingIPAutoDHCPDeleteData() As Form1.MyListviewItemsStruct
        InitializeNetshRoutingIPAutoDHCPDeleteData = Nothing

        ' -1 + 1 evaluates to 0, so the array has a single slot, in step with Count = 1.
        ReDim InitializeNetshRoutingIPAutoDHCPDeleteData.Item(-1 + 1)
        InitializeNetshRoutingIPAutoDHCPDeleteData.Count = 1

        InitializeNetshRoutingIPAutoDHCPDeleteData.ExtractDataOfSelectedItemOnly = True
        InitializeNetshRoutingIPAutoDHCPDeleteData.CurrentlySelectedItem = -1
        InitializeNetshRoutingIPAutoDHCPDeleteData.ParentName = "Netsh Routing"

        'ListView Item #0
        InitializeNetshRoutingIPAutoDHCPDeleteData.Item(0).NameText = "Exclusion"
        InitializeNetshRoutingIPAutoDHCPDeleteData.Item(0).Switch = "exclusion"
        ' This menu entry uses SyntaxID 6, where the route add menu's entries use 5, and its leaf
        ' list starts at 7.
        InitializeNetshRoutingIPAutoDHCPDeleteData.Item(0).SyntaxID = 6
        InitializeNetshRoutingIPAutoDHCPDeleteData.Item(0).Index = 0
        InitializeNetshRoutingIPAutoDHCPDeleteData.Item(0).SubListviewItems = InitializeNetshRoutingIPAutoDHCPDeleteExclusionData()

    End Function

End Module
