' Builds the leaf list of parameters for deleting a RIP accept filter: a required interface name,
' a required address pair and a Help entry. The list is returned through the function's own name
' and is marked as the end of a branch. It is plugged into entry 0 of the Delete level.
Option Strict On
Option Explicit On
Option Compare Text


Module Routing_IP_RIP_Delete_AcceptFilter

    Public Function InitializeNetshRoutingIPRIPDeleteAcceptFilterData() As Form1.MyListviewItemsStruct


        ' Count 3 matches the array of upper bound 2 allocated on the next line. Count is set
        ' first, but nothing here reads it before the array exists.
        InitializeNetshRoutingIPRIPDeleteAcceptFilterData.Count = 3
        InitializeNetshRoutingIPRIPDeleteAcceptFilterData.Item = New Form1.MyListviewItemStruct(2) {}
        InitializeNetshRoutingIPRIPDeleteAcceptFilterData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshRoutingIPRIPDeleteAcceptFilterData.IsEndOfBranch = True
        InitializeNetshRoutingIPRIPDeleteAcceptFilterData.CurrentlySelectedItem = -1
        InitializeNetshRoutingIPRIPDeleteAcceptFilterData.ParentName = "Netsh routing IP RIP Delete AcceptFilter"


        ' l_index is a UInt16 given Short literals such as 0S. Option Strict accepts this because
        ' each constant fits the target range, and the value widens to Integer when used as an
        ' array index.
        Dim l_index As UInt16
        l_index = 0S
        InitializeNetshRoutingIPRIPDeleteAcceptFilterData.Item(l_index).Index = l_index
        InitializeNetshRoutingIPRIPDeleteAcceptFilterData.Item(l_index).NameText = "InterfaceName"
        ' Both parameter entries end their Switch with '=' and set ConcatenateTextValueToPrevText,
        ' while Help uses the bare '/?'.
        InitializeNetshRoutingIPRIPDeleteAcceptFilterData.Item(l_index).Switch = "name="
        InitializeNetshRoutingIPRIPDeleteAcceptFilterData.Item(l_index).InputControlType = 1
        InitializeNetshRoutingIPRIPDeleteAcceptFilterData.Item(l_index).QuoteIfSpace = True
        InitializeNetshRoutingIPRIPDeleteAcceptFilterData.Item(l_index).IsRequired = True
        InitializeNetshRoutingIPRIPDeleteAcceptFilterData.Item(l_index).ConcatenateTextValueToPrevText = True
        InitializeNetshRoutingIPRIPDeleteAcceptFilterData.Item(l_index).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        InitializeNetshRoutingIPRIPDeleteAcceptFilterData.Item(l_index).SyntaxID = 7


        l_index = 1S
        InitializeNetshRoutingIPRIPDeleteAcceptFilterData.Item(l_index).Index = l_index
        InitializeNetshRoutingIPRIPDeleteAcceptFilterData.Item(l_index).NameText = "AddressPair"
        ' Unlike the name entry above, AddressPair does not set QuoteIfSpace, so it keeps the
        ' field's default.
        InitializeNetshRoutingIPRIPDeleteAcceptFilterData.Item(l_index).Switch = "addr="
        InitializeNetshRoutingIPRIPDeleteAcceptFilterData.Item(l_index).InputControlType = 1
        InitializeNetshRoutingIPRIPDeleteAcceptFilterData.Item(l_index).IsRequired = True
        InitializeNetshRoutingIPRIPDeleteAcceptFilterData.Item(l_index).ConcatenateTextValueToPrevText = True
        InitializeNetshRoutingIPRIPDeleteAcceptFilterData.Item(l_index).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        InitializeNetshRoutingIPRIPDeleteAcceptFilterData.Item(l_index).SyntaxID = 8

        l_index = 2S
        InitializeNetshRoutingIPRIPDeleteAcceptFilterData.Item(l_index).Index = l_index
        InitializeNetshRoutingIPRIPDeleteAcceptFilterData.Item(l_index).NameText = "Help"
        ' Help has no InputControlType or IsRequired and uses the help background colour. Its
        ' SyntaxID 9 follows the 7 and 8 of the two parameters.
        InitializeNetshRoutingIPRIPDeleteAcceptFilterData.Item(l_index).Switch = "/?"
        InitializeNetshRoutingIPRIPDeleteAcceptFilterData.Item(l_index).ExecuteOnDBLClick = True
        InitializeNetshRoutingIPRIPDeleteAcceptFilterData.Item(l_index).PermanentBgColor = structures.globalHelpItemBackgroundColor_
        InitializeNetshRoutingIPRIPDeleteAcceptFilterData.Item(l_index).IsHelpItem = True
        InitializeNetshRoutingIPRIPDeleteAcceptFilterData.Item(l_index).SyntaxID = 9

    End Function

End Module
