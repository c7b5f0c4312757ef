Option Compare Text
Imports CommandXpress.Form1

''' <summary>
''' Builds the parameter table for "netsh routing ipx add staticroute" and returns it through the
''' function name as a MyListviewItemsStruct. The list-level settings are filled in first. Then each
''' MyListviewItemStruct is filled in its own With block and copied into the Item slot that equals
''' its Index. Two positional values lead, three keyword values follow, and the help entry closes
''' the list. SyntaxID climbs from 7 to 12 in the same order as Index.
''' </summary>
Module Routing_IPX_Add_Static_Route

    ''' <summary>
    ''' Parameter list for "netsh routing ipx add staticroute". Count 6 matches bound 5, and every
    ''' item except help is required.
    ''' </summary>
    Public Function InitializeNetshRoutingIPXAddStaticRouteData() As MyListviewItemsStruct
        ' Count must equal the array length. A bound of 5 gives slots 0 to 5, which is six items,
        ' so adding a parameter means raising both numbers together.
        InitializeNetshRoutingIPXAddStaticRouteData.Count = 6
        InitializeNetshRoutingIPXAddStaticRouteData.Item = New MyListviewItemStruct(5) {}
        InitializeNetshRoutingIPXAddStaticRouteData.ExtractDataOfSelectedItemOnly = False
        InitializeNetshRoutingIPXAddStaticRouteData.IsEndOfBranch = True
        ' -1 lies below every valid slot from 0 to 5, so no item starts out selected.
        InitializeNetshRoutingIPXAddStaticRouteData.CurrentlySelectedItem = -1  'Reset
        InitializeNetshRoutingIPXAddStaticRouteData.ParentName = "Netsh routing ipx Add staticroute"

        ' Because As New is used on a multi-variable Dim, each variable gets its own new instance,
        ' so fields set on one item do not carry over into another.
        Dim InterfaceNameItem, NetworkItem, UnSpecifiedGroupItem, TicksItem, HopsItem, HelpItem As New MyListviewItemStruct

        ' Interface name and network have no Switch. They are given as typed values, in this
        ' order, before the keyword items.
        With InterfaceNameItem
            ' Index repeats the array slot used in the assignment below, so the two must be kept
            ' in step when items are reordered.
            .Index = 0
            .NameText = "InterfaceName"
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_1_BackgroundColoR_
            ' SyntaxID starts at 7 here and rises by one per item in Index order, so inserting an
            ' item shifts every later number.
            .SyntaxID = 7
        End With
        InitializeNetshRoutingIPXAddStaticRouteData.Item(0) = InterfaceNameItem

        With NetworkItem
            .Index = 1
            .NameText = "Network"
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With
        InitializeNetshRoutingIPXAddStaticRouteData.Item(1) = NetworkItem

        ' Each of the three keyword items ends in "=" and sets ConcatenateTextValueToPrevText. All
        ' three are marked required, unlike the optional keywords in the filter lists.
        With UnSpecifiedGroupItem
            .Index = 2
            ' The NameText here differs from the variable name, so go by NameText to see which
            ' parameter this item holds.
            .NameText = "NextHopMACAddress"
            .Switch = "NEXTHOPMACADDRESS="
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 9
        End With
        InitializeNetshRoutingIPXAddStaticRouteData.Item(2) = UnSpecifiedGroupItem

        With TicksItem
            .Index = 3
            .NameText = "Ticks"
            .Switch = "TICKS="
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 10
        End With
        InitializeNetshRoutingIPXAddStaticRouteData.Item(3) = TicksItem

        With HopsItem
            .Index = 4
            .NameText = "Hops"
            .Switch = "HOPS="
            .InputControlType = InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = CommandXpress.structures.globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 11
        End With
        InitializeNetshRoutingIPXAddStaticRouteData.Item(4) = HopsItem

        With HelpItem
            .Index = 5
            .NameText = "Help"
            .Switch = "/?"
            ' Help is not given an InputControlType, QuoteIfSpace or IsRequired, so those fields
            ' keep their default values.
            .ExecuteOnDBLClick = True
            .PermanentBgColor = CommandXpress.structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            ' Help takes the next SyntaxID, 12.
            .SyntaxID = 12
        End With
        InitializeNetshRoutingIPXAddStaticRouteData.Item(5) = HelpItem
    End Function
End Module
