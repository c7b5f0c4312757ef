' Builds the one-entry menu for adding an automatic DHCP exclusion. Its single Exclusion entry
' carries the leaf field list built by InitializeNetshRoutingIPAutoDHCPAddExclusionData.
Option Compare Text
Option Strict Off
Option Explicit On


Module Routing_IP_AutoDHCPAdd_Add

    Public Function InitializeNetshRoutingIPAutoDHCPAddData() As Form1.MyListviewItemsStruct
        InitializeNetshRoutingIPAutoDHCPAddData = Nothing

        ' An upper bound of -1 + 1, that is 0, creates exactly one slot, matching Count = 1.
        ReDim InitializeNetshRoutingIPAutoDHCPAddData.Item(-1 + 1)
        InitializeNetshRoutingIPAutoDHCPAddData.Count = 1

        InitializeNetshRoutingIPAutoDHCPAddData.ExtractDataOfSelectedItemOnly = True
        InitializeNetshRoutingIPAutoDHCPAddData.CurrentlySelectedItem = -1

        ' ParentName is set at this level, which the route add menu does not do.
        InitializeNetshRoutingIPAutoDHCPAddData.ParentName = "Netsh Routing"

        'ListView Item #0
        InitializeNetshRoutingIPAutoDHCPAddData.Item(0).NameText = "Exclusion"
        InitializeNetshRoutingIPAutoDHCPAddData.Item(0).Switch = "exclusion"
        InitializeNetshRoutingIPAutoDHCPAddData.Item(0).SyntaxID = 6
        InitializeNetshRoutingIPAutoDHCPAddData.Item(0).Index = 0
        InitializeNetshRoutingIPAutoDHCPAddData.Item(0).SubListviewItems = InitializeNetshRoutingIPAutoDHCPAddExclusionData()

    End Function

End Module
