' Builds the two-entry leaf list for deleting a RIP peer filter, used by entry 4 of the Delete
' level. Unlike the other Delete lists, it keys on a server rather than an interface name.
Option Strict On
Option Explicit On
Option Compare Text

Module Routing_IP_RIP_Delete_PeerFilter

    Public Function InitializeNetshRoutingIPRIPDeletePeerFilterData() As Form1.MyListviewItemsStruct


        ' Count 2 matches slots 0 and 1 of the array created on the next line.
        InitializeNetshRoutingIPRIPDeletePeerFilterData.Count = 2
        InitializeNetshRoutingIPRIPDeletePeerFilterData.Item = New Form1.MyListviewItemStruct(1) {}
        InitializeNetshRoutingIPRIPDeletePeerFilterData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshRoutingIPRIPDeletePeerFilterData.IsEndOfBranch = True
        InitializeNetshRoutingIPRIPDeletePeerFilterData.CurrentlySelectedItem = -1
        InitializeNetshRoutingIPRIPDeletePeerFilterData.ParentName = "Netsh routing IP RIP Delete PeerFilter"


        Dim l_index As UInt16
        l_index = 0S
        InitializeNetshRoutingIPRIPDeletePeerFilterData.Item(l_index).Index = l_index
        InitializeNetshRoutingIPRIPDeletePeerFilterData.Item(l_index).NameText = "Server"
        ' 'server=' replaces the 'name=' used by the sibling lists. The entry keeps the same
        ' required, QuoteIfSpace and concatenation flags.
        InitializeNetshRoutingIPRIPDeletePeerFilterData.Item(l_index).Switch = "server="
        InitializeNetshRoutingIPRIPDeletePeerFilterData.Item(l_index).InputControlType = 1
        InitializeNetshRoutingIPRIPDeletePeerFilterData.Item(l_index).QuoteIfSpace = True
        InitializeNetshRoutingIPRIPDeletePeerFilterData.Item(l_index).IsRequired = True
        InitializeNetshRoutingIPRIPDeletePeerFilterData.Item(l_index).ConcatenateTextValueToPrevText = True
        InitializeNetshRoutingIPRIPDeletePeerFilterData.Item(l_index).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        ' The parameter SyntaxID starts at 7, as in every leaf list here.
        InitializeNetshRoutingIPRIPDeletePeerFilterData.Item(l_index).SyntaxID = 7

        l_index = 1S
        InitializeNetshRoutingIPRIPDeletePeerFilterData.Item(l_index).Index = l_index
        InitializeNetshRoutingIPRIPDeletePeerFilterData.Item(l_index).NameText = "Help"
        InitializeNetshRoutingIPRIPDeletePeerFilterData.Item(l_index).Switch = "/?"
        InitializeNetshRoutingIPRIPDeletePeerFilterData.Item(l_index).ExecuteOnDBLClick = True
        InitializeNetshRoutingIPRIPDeletePeerFilterData.Item(l_index).PermanentBgColor = structures.globalHelpItemBackgroundColor_
        InitializeNetshRoutingIPRIPDeletePeerFilterData.Item(l_index).IsHelpItem = True
        ' Help takes SyntaxID 9 here too, even though only one parameter comes before it.
        InitializeNetshRoutingIPRIPDeletePeerFilterData.Item(l_index).SyntaxID = 9

    End Function

End Module
