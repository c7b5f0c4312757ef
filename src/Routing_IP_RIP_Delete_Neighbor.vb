' Builds the leaf list for deleting a RIP neighbour from an interface, wired into entry 3 of the
' Delete level. It holds a required interface name, a required neighbour IP address and Help, in
' that order, with SyntaxIDs 7, 8 and 9.
Option Strict On
Option Explicit On
Option Compare Text

Module Routing_IP_RIP_Delete_Neighbor

    Public Function InitializeNetshRoutingIPRIPDeleteNeighborData() As Form1.MyListviewItemsStruct


        InitializeNetshRoutingIPRIPDeleteNeighborData.Count = 3
        ' The array must be allocated before the l_index blocks write into it; Count 3 equals its
        ' length.
        InitializeNetshRoutingIPRIPDeleteNeighborData.Item = New Form1.MyListviewItemStruct(2) {}
        InitializeNetshRoutingIPRIPDeleteNeighborData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshRoutingIPRIPDeleteNeighborData.IsEndOfBranch = True
        InitializeNetshRoutingIPRIPDeleteNeighborData.CurrentlySelectedItem = -1
        ' The Delete level gets this list by a direct function call; ParentName is only a string
        ' label set on the result.
        InitializeNetshRoutingIPRIPDeleteNeighborData.ParentName = "Netsh routing IP RIP Delete Neighbor"


        Dim l_index As UInt16
        l_index = 0S
        InitializeNetshRoutingIPRIPDeleteNeighborData.Item(l_index).Index = l_index
        InitializeNetshRoutingIPRIPDeleteNeighborData.Item(l_index).NameText = "InterfaceName"
        InitializeNetshRoutingIPRIPDeleteNeighborData.Item(l_index).Switch = "name="
        InitializeNetshRoutingIPRIPDeleteNeighborData.Item(l_index).InputControlType = 1
        InitializeNetshRoutingIPRIPDeleteNeighborData.Item(l_index).QuoteIfSpace = True
        InitializeNetshRoutingIPRIPDeleteNeighborData.Item(l_index).IsRequired = True
        InitializeNetshRoutingIPRIPDeleteNeighborData.Item(l_index).ConcatenateTextValueToPrevText = True
        InitializeNetshRoutingIPRIPDeleteNeighborData.Item(l_index).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        InitializeNetshRoutingIPRIPDeleteNeighborData.Item(l_index).SyntaxID = 7


        l_index = 1S
        InitializeNetshRoutingIPRIPDeleteNeighborData.Item(l_index).Index = l_index
        InitializeNetshRoutingIPRIPDeleteNeighborData.Item(l_index).NameText = "IPAddress"
        ' The address entry reuses the 'addr=' switch of the filter lists but is labelled
        ' IPAddress. Unlike AddressPair there, it sets QuoteIfSpace.
        InitializeNetshRoutingIPRIPDeleteNeighborData.Item(l_index).Switch = "addr="
        InitializeNetshRoutingIPRIPDeleteNeighborData.Item(l_index).InputControlType = 1
        InitializeNetshRoutingIPRIPDeleteNeighborData.Item(l_index).QuoteIfSpace = True
        ' Both parameters are required; Help is not.
        InitializeNetshRoutingIPRIPDeleteNeighborData.Item(l_index).IsRequired = True
        InitializeNetshRoutingIPRIPDeleteNeighborData.Item(l_index).ConcatenateTextValueToPrevText = True
        InitializeNetshRoutingIPRIPDeleteNeighborData.Item(l_index).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        InitializeNetshRoutingIPRIPDeleteNeighborData.Item(l_index).SyntaxID = 8

        l_index = 2S
        ' Help sits last at slot 2, after the parameters, as in the other leaf lists.
        InitializeNetshRoutingIPRIPDeleteNeighborData.Item(l_index).Index = l_index
        InitializeNetshRoutingIPRIPDeleteNeighborData.Item(l_index).NameText = "Help"
        InitializeNetshRoutingIPRIPDeleteNeighborData.Item(l_index).Switch = "/?"
        InitializeNetshRoutingIPRIPDeleteNeighborData.Item(l_index).ExecuteOnDBLClick = True
        InitializeNetshRoutingIPRIPDeleteNeighborData.Item(l_index).PermanentBgColor = structures.globalHelpItemBackgroundColor_
        InitializeNetshRoutingIPRIPDeleteNeighborData.Item(l_index).IsHelpItem = True
        InitializeNetshRoutingIPRIPDeleteNeighborData.Item(l_index).SyntaxID = 9

    End Function

End Module
