' Builds the leaf parameter list for deleting a RIP announce filter and hands it to entry 1 of the
' Delete level. Its layout matches the accept-filter list: a required interface name (SyntaxID 7),
' a required address pair (8) and Help (9). The list is flagged IsEndOfBranch, and its selection
' starts at -1.
Option Strict On
Option Explicit On
Option Compare Text

Module Routing_IP_RIP_Delete_AnnounceFilter

    Public Function InitializeNetshRoutingIPRIPDeleteAnnounceFilterData() As Form1.MyListviewItemsStruct


        InitializeNetshRoutingIPRIPDeleteAnnounceFilterData.Count = 3
        ' There are three slots, indexes 0 to 2. Adding a parameter means raising both this bound
        ' and Count, and also moving Help's slot and SyntaxID.
        InitializeNetshRoutingIPRIPDeleteAnnounceFilterData.Item = New Form1.MyListviewItemStruct(2) {}
        InitializeNetshRoutingIPRIPDeleteAnnounceFilterData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshRoutingIPRIPDeleteAnnounceFilterData.IsEndOfBranch = True
        InitializeNetshRoutingIPRIPDeleteAnnounceFilterData.CurrentlySelectedItem = -1
        InitializeNetshRoutingIPRIPDeleteAnnounceFilterData.ParentName = "Netsh routing IP RIP Delete AnnounceFilter"


        Dim l_index As UInt16
        ' Each block first sets Index to the slot it writes, so in this list an item's Index
        ' always matches its array position.
        l_index = 0S
        InitializeNetshRoutingIPRIPDeleteAnnounceFilterData.Item(l_index).Index = l_index
        InitializeNetshRoutingIPRIPDeleteAnnounceFilterData.Item(l_index).NameText = "InterfaceName"
        InitializeNetshRoutingIPRIPDeleteAnnounceFilterData.Item(l_index).Switch = "name="
        InitializeNetshRoutingIPRIPDeleteAnnounceFilterData.Item(l_index).InputControlType = 1
        InitializeNetshRoutingIPRIPDeleteAnnounceFilterData.Item(l_index).QuoteIfSpace = True
        InitializeNetshRoutingIPRIPDeleteAnnounceFilterData.Item(l_index).IsRequired = True
        InitializeNetshRoutingIPRIPDeleteAnnounceFilterData.Item(l_index).ConcatenateTextValueToPrevText = True
        ' Parameter entries share the group 1 background colour from structures; only Help uses
        ' the help colour.
        InitializeNetshRoutingIPRIPDeleteAnnounceFilterData.Item(l_index).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        InitializeNetshRoutingIPRIPDeleteAnnounceFilterData.Item(l_index).SyntaxID = 7


        l_index = 1S
        InitializeNetshRoutingIPRIPDeleteAnnounceFilterData.Item(l_index).Index = l_index
        InitializeNetshRoutingIPRIPDeleteAnnounceFilterData.Item(l_index).NameText = "AddressPair"
        InitializeNetshRoutingIPRIPDeleteAnnounceFilterData.Item(l_index).Switch = "addr="
        ' AddressPair is required, but unlike InterfaceName it carries no QuoteIfSpace flag.
        InitializeNetshRoutingIPRIPDeleteAnnounceFilterData.Item(l_index).InputControlType = 1
        InitializeNetshRoutingIPRIPDeleteAnnounceFilterData.Item(l_index).IsRequired = True
        InitializeNetshRoutingIPRIPDeleteAnnounceFilterData.Item(l_index).ConcatenateTextValueToPrevText = True
        InitializeNetshRoutingIPRIPDeleteAnnounceFilterData.Item(l_index).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        InitializeNetshRoutingIPRIPDeleteAnnounceFilterData.Item(l_index).SyntaxID = 8

        l_index = 2S
        InitializeNetshRoutingIPRIPDeleteAnnounceFilterData.Item(l_index).Index = l_index
        InitializeNetshRoutingIPRIPDeleteAnnounceFilterData.Item(l_index).NameText = "Help"
        InitializeNetshRoutingIPRIPDeleteAnnounceFilterData.Item(l_index).Switch = "/?"
        ' In this list, only the Help entry sets ExecuteOnDBLClick.
        InitializeNetshRoutingIPRIPDeleteAnnounceFilterData.Item(l_index).ExecuteOnDBLClick = True
        InitializeNetshRoutingIPRIPDeleteAnnounceFilterData.Item(l_index).PermanentBgColor = structures.globalHelpItemBackgroundColor_
        InitializeNetshRoutingIPRIPDeleteAnnounceFilterData.Item(l_index).IsHelpItem = True
        InitializeNetshRoutingIPRIPDeleteAnnounceFilterData.Item(l_index).SyntaxID = 9

    End Function

End Module
