Option Compare Text
Imports CommandXpress.Form1

''' <summary>
''' Builds the parameter table for "netsh routing ipx add staticservice" and returns it through the
''' function name as a MyListviewItemsStruct. The list-level settings are set first. Then each of
''' the eight MyListviewItemStruct values is filled in a With block and stored in the Item slot
''' matching its Index. Three required positional values lead, four optional keyword values follow,
''' and the help entry comes last. SyntaxID climbs from 7 to 14 in Index order, so inserting a
''' parameter means renumbering every later Index, slot and SyntaxID.
''' </summary>
Module Routing_IPX_Add_Static_Service

    ''' <summary>
    ''' Parameter list for "netsh routing ipx add staticservice". Count 8 matches bound 7. Interface
    ''' name, service type and service name are required. Network, node, socket and hops are not.
    ''' </summary>
    Public Function InitializeNetshRoutingIPXAddStaticServiceData() As MyListviewItemsStruct
        ' Count 8 with bound 7 gives slots 0 to 7, and changing either number alone leaves Count
        ' and the array length out of step.
        InitializeNetshRoutingIPXAddStaticServiceData.Count = 8
        InitializeNetshRoutingIPXAddStaticServiceData.Item = New MyListviewItemStruct(7) {}
        InitializeNetshRoutingIPXAddStaticServiceData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshRoutingIPXAddStaticServiceData.IsEndOfBranch = True
        ' -1 is below every valid slot, so the list starts with no item selected.
        InitializeNetshRoutingIPXAddStaticServiceData.CurrentlySelectedItem = -1  'Reset
        InitializeNetshRoutingIPXAddStaticServiceData.ParentName = "Netsh routing ipx Add staticservice"

        ' Each variable in this multi-variable Dim with As New gets its own fresh instance, so
        ' settings on one item never show up on another.
        Dim InterfaceNameItem, ServiceTypeItem, ServiceNameItem, UnSpecifiedGroupItem0, UnSpecifiedGroupItem1, SocketItem, HopsItem, HelpItem As New MyListviewItemStruct

        With InterfaceNameItem
            ' Index 0 and SyntaxID 7 match the interface name entry in the static route list.
            .Index = 0
            .NameText = "InterfaceName"
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With
        InitializeNetshRoutingIPXAddStaticServiceData.Item(0) = InterfaceNameItem

        ' Like the interface name, service type and service name have no Switch. They follow it in
        ' this order as typed values.
        With ServiceTypeItem
            .Index = 1
            .NameText = "ServiceType"
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With
        InitializeNetshRoutingIPXAddStaticServiceData.Item(1) = ServiceTypeItem

        With ServiceNameItem
            .Index = 2
            .NameText = "ServiceName"
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 9
        End With
        InitializeNetshRoutingIPXAddStaticServiceData.Item(2) = ServiceNameItem

        ' The keyword items end in "=" and set ConcatenateTextValueToPrevText, and none is marked
        ' required. Network uses the group 1 colour, while node, socket and hops use group 2.
        With UnSpecifiedGroupItem0
            .Index = 3
            ' UnSpecifiedGroupItem0 and UnSpecifiedGroupItem1 hold Network and Node, so check
            ' NameText rather than the variable name when editing.
            .NameText = "Network"
            .Switch = "NETWORK="
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            ' IsRequired is never set on the keyword items, so they keep its default value, unlike
            ' the three positional items above.
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 10
        End With
        InitializeNetshRoutingIPXAddStaticServiceData.Item(3) = UnSpecifiedGroupItem0

        With UnSpecifiedGroupItem1
            .Index = 4
            .NameText = "Node"
            .Switch = "NODE="
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 11
        End With
        InitializeNetshRoutingIPXAddStaticServiceData.Item(4) = UnSpecifiedGroupItem1

        With SocketItem
            .Index = 5
            .NameText = "Socket"
            .Switch = "SOCKET="
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 12
        End With
        InitializeNetshRoutingIPXAddStaticServiceData.Item(5) = SocketItem

        With HopsItem
            ' Hops sits at Index 6 with SyntaxID 13 here, but at Index 4 with SyntaxID 11 in the
            ' static route list. A parameter name shared between lists does not share its numbers.
            .Index = 6
            .NameText = "Hops"
            .Switch = "HOPS="
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 13
        End With
        InitializeNetshRoutingIPXAddStaticServiceData.Item(6) = HopsItem

        With HelpItem
            .Index = 7
            .NameText = "Help"
            .Switch = "/?"
            ' Only the help item in this list sets ExecuteOnDBLClick. It also has no
            ' InputControlType, so it takes no typed value.
            .ExecuteOnDBLClick = True
            .PermanentBgColor = CommandXpress.structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            ' Help takes the next number, 14, not the 18 used in the filter and route lists.
            .SyntaxID = 14
        End With
        InitializeNetshRoutingIPXAddStaticServiceData.Item(7) = HelpItem
    End Function
End Module
