' Builds the two-entry leaf list for deleting RIP from an interface, used by entry 2 of the Delete
' level. It asks for one required interface name and offers Help.
Option Strict On
Option Explicit On
Option Compare Text

Module Routing_IP_RIP_Delete_Interface

    Public Function InitializeNetshRoutingIPRIPDeleteInterfaceData() As Form1.MyListviewItemsStruct


        ' Count 2 against New MyListviewItemStruct(1) {} gives slots 0 and 1, so the two values
        ' must change together.
        InitializeNetshRoutingIPRIPDeleteInterfaceData.Count = 2
        InitializeNetshRoutingIPRIPDeleteInterfaceData.Item = New Form1.MyListviewItemStruct(1) {}
        ' False together with IsEndOfBranch True is the same pair that every leaf list in these
        ' modules sets.
        InitializeNetshRoutingIPRIPDeleteInterfaceData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshRoutingIPRIPDeleteInterfaceData.IsEndOfBranch = True
        InitializeNetshRoutingIPRIPDeleteInterfaceData.CurrentlySelectedItem = -1
        InitializeNetshRoutingIPRIPDeleteInterfaceData.ParentName = "Netsh routing IP RIP Delete Interface"


        Dim l_index As UInt16
        l_index = 0S
        InitializeNetshRoutingIPRIPDeleteInterfaceData.Item(l_index).Index = l_index
        InitializeNetshRoutingIPRIPDeleteInterfaceData.Item(l_index).NameText = "InterfaceName"
        InitializeNetshRoutingIPRIPDeleteInterfaceData.Item(l_index).Switch = "name="
        InitializeNetshRoutingIPRIPDeleteInterfaceData.Item(l_index).InputControlType = 1
        InitializeNetshRoutingIPRIPDeleteInterfaceData.Item(l_index).QuoteIfSpace = True
        InitializeNetshRoutingIPRIPDeleteInterfaceData.Item(l_index).IsRequired = True
        InitializeNetshRoutingIPRIPDeleteInterfaceData.Item(l_index).ConcatenateTextValueToPrevText = True
        InitializeNetshRoutingIPRIPDeleteInterfaceData.Item(l_index).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        ' SyntaxID 7 is the only parameter number used in this list.
        InitializeNetshRoutingIPRIPDeleteInterfaceData.Item(l_index).SyntaxID = 7

        l_index = 1S
        InitializeNetshRoutingIPRIPDeleteInterfaceData.Item(l_index).Index = l_index
        InitializeNetshRoutingIPRIPDeleteInterfaceData.Item(l_index).NameText = "Help"
        InitializeNetshRoutingIPRIPDeleteInterfaceData.Item(l_index).Switch = "/?"
        InitializeNetshRoutingIPRIPDeleteInterfaceData.Item(l_index).ExecuteOnDBLClick = True
        InitializeNetshRoutingIPRIPDeleteInterfaceData.Item(l_index).PermanentBgColor = structures.globalHelpItemBackgroundColor_
        InitializeNetshRoutingIPRIPDeleteInterfaceData.Item(l_index).IsHelpItem = True
        ' Help keeps SyntaxID 9, the same value Help uses in the three-entry Delete lists, so 8 is
        ' not assigned in this list.
        InitializeNetshRoutingIPRIPDeleteInterfaceData.Item(l_index).SyntaxID = 9

    End Function

End Module
