' Builds the item tables for the "Netsh Routing" menu branch and its IPX subtree, one
' Form1.MyListviewItemsStruct per level. InitializeNetshRoutingData is the top,
' InitializeNetshRoutingIPXData fills its IPX entry, and InitializeNetshRoutingIPXShowData fills
' the IPX Show entry from five field-list builders in this file. The IPX Add, Delete, Dump,
' NetBIOS, RIP, SAP and Set lists, the Show Filter list, and the Routing Dump and IP lists come
' from functions defined outside this file. Since each parent calls its children while it fills
' its own entries, one call at the top builds every level below it before returning.
Option Compare Text
Option Strict Off

Module Routing_IPX_Show_Interface

    ''' <summary>
    ''' Returns a two-entry field list for Show Interface: an optional text box for the interface
    ''' name and a Help entry.
    ''' </summary>
    Function InitializeNetshRoutingIPXShowInterfaceData() As Form1.MyListviewItemsStruct
        Dim udtNewData As Form1.MyListviewItemsStruct = New Form1.MyListviewItemsStruct

        With udtNewData
            .Count = 2
            ' The upper bound of 1 gives two elements, matching Count = 2; this file keeps that
            ' pairing at every level, for example bound 8 with Count 9 in the IPX root.
            ReDim .Item(1)

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True

            ' This field list sets no ParentName, so the field keeps whatever value a new
            ' structure starts with.
            .CurrentlySelectedItem = -1

            .Item(0).Index = 0
            .Item(0).NameText = "InterfaceName"
            .Item(0).InputControlType = Form1.InputControlTypeEnum.TextBox
            .Item(0).QuoteIfSpace = True
            .Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' In the field lists of this file SyntaxID rises by one per entry, starting at 7, and
            ' Help takes the next number, so here the values are 7 and 8.
            .Item(0).SyntaxID = 7

            .Item(1).Index = 1
            .Item(1).NameText = "Help"
            .Item(1).Switch = "/?"
            .Item(1).ExecuteOnDBLClick = True

            .Item(1).PermanentBgColor = globalHelpItemBackgroundColor_
            .Item(1).IsHelpItem = True

            .Item(1).SyntaxID = 8
        End With

        InitializeNetshRoutingIPXShowInterfaceData = udtNewData
    End Function

End Module

Module Routing_IPX_Show_Route

    ''' <summary>
    ''' Same shape as the interface list, but the single optional text box holds a network value.
    ''' </summary>
    Function InitializeNetshRoutingIPXShowRouteData() As Form1.MyListviewItemsStruct
        Dim udtNewData As Form1.MyListviewItemsStruct = New Form1.MyListviewItemsStruct

        With udtNewData
            .Count = 2
            ReDim .Item(1)

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True

            .CurrentlySelectedItem = -1

            .Item(0).Index = 0
            .Item(0).NameText = "Network"
            .Item(0).InputControlType = Form1.InputControlTypeEnum.TextBox
            .Item(0).QuoteIfSpace = True
            .Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(0).SyntaxID = 7

            .Item(1).Index = 1
            .Item(1).NameText = "Help"
            .Item(1).Switch = "/?"
            .Item(1).ExecuteOnDBLClick = True

            .Item(1).PermanentBgColor = globalHelpItemBackgroundColor_
            .Item(1).IsHelpItem = True

            .Item(1).SyntaxID = 8
        End With

        InitializeNetshRoutingIPXShowRouteData = udtNewData
    End Function

End Module

Module Routing_IPX_Show_Service

    ''' <summary>
    ''' Three entries: two optional text boxes (service type and service name), both flagged
    ''' QuoteIfSpace, followed by Help at index 2.
    ''' </summary>
    Function InitializeNetshRoutingIPXShowServiceData() As Form1.MyListviewItemsStruct
        Dim udtNewData As Form1.MyListviewItemsStruct = New Form1.MyListviewItemsStruct

        With udtNewData
            .Count = 3
            ReDim .Item(2)

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True

            .CurrentlySelectedItem = -1

            .Item(0).Index = 0
            .Item(0).NameText = "ServiceType"
            .Item(0).InputControlType = Form1.InputControlTypeEnum.TextBox
            .Item(0).QuoteIfSpace = True
            .Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(0).SyntaxID = 7

            .Item(1).Index = 1
            .Item(1).NameText = "ServiceName"
            .Item(1).InputControlType = Form1.InputControlTypeEnum.TextBox
            .Item(1).QuoteIfSpace = True
            .Item(1).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(1).SyntaxID = 8

            .Item(2).Index = 2
            .Item(2).NameText = "Help"
            .Item(2).Switch = "/?"
            .Item(2).ExecuteOnDBLClick = True

            .Item(2).PermanentBgColor = globalHelpItemBackgroundColor_
            .Item(2).IsHelpItem = True

            ' Help sits at index 2 here, so under the rising SyntaxID numbering it gets 9.
            .Item(2).SyntaxID = 9
        End With

        InitializeNetshRoutingIPXShowServiceData = udtNewData
    End Function

End Module

Module Routing_IPX_Show_StaticRoute

    ''' <summary>
    ''' Unlike the plain route list, this one makes the interface name required and adds an optional
    ''' network field before Help.
    ''' </summary>
    Function InitializeNetshRoutingIPXShowStaticRouteData() As Form1.MyListviewItemsStruct
        Dim udtNewData As Form1.MyListviewItemsStruct = New Form1.MyListviewItemsStruct

        With udtNewData
            .Count = 3
            ReDim .Item(2)

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True

            .CurrentlySelectedItem = -1

            .Item(0).Index = 0
            .Item(0).NameText = "InterfaceName"
            .Item(0).InputControlType = Form1.InputControlTypeEnum.TextBox
            .Item(0).QuoteIfSpace = True
            ' Only the first field is required; the Network entry at index 1 is not marked, so
            ' leaving it blank is allowed.
            .Item(0).IsRequired = True
            .Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(0).SyntaxID = 7

            .Item(1).Index = 1
            .Item(1).NameText = "Network"
            .Item(1).InputControlType = Form1.InputControlTypeEnum.TextBox
            .Item(1).QuoteIfSpace = True
            .Item(1).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(1).SyntaxID = 8

            .Item(2).Index = 2
            .Item(2).NameText = "Help"
            .Item(2).Switch = "/?"
            .Item(2).ExecuteOnDBLClick = True

            .Item(2).PermanentBgColor = globalHelpItemBackgroundColor_
            .Item(2).IsHelpItem = True

            .Item(2).SyntaxID = 9
        End With

        InitializeNetshRoutingIPXShowStaticRouteData = udtNewData
    End Function

End Module

Module Routing_IPX_Show_StaticService

    ''' <summary>
    ''' This is the largest field list in the file: a required interface name, optional service type
    ''' and service name, and Help, with Count 4 and upper bound 3.
    ''' </summary>
    Function InitializeNetshRoutingIPXShowStaticServiceData() As Form1.MyListviewItemsStruct
        Dim udtNewData As Form1.MyListviewItemsStruct = New Form1.MyListviewItemsStruct

        With udtNewData
            .Count = 4
            ReDim .Item(3)

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True


            .CurrentlySelectedItem = -1

            .Item(0).Index = 0
            .Item(0).NameText = "InterfaceName"
            .Item(0).InputControlType = Form1.InputControlTypeEnum.TextBox
            .Item(0).QuoteIfSpace = True
            .Item(0).IsRequired = True
            .Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(0).SyntaxID = 7

            .Item(1).Index = 1
            .Item(1).NameText = "ServiceType"
            .Item(1).InputControlType = Form1.InputControlTypeEnum.TextBox
            .Item(1).QuoteIfSpace = True
            .Item(1).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(1).SyntaxID = 8

            .Item(2).Index = 2
            .Item(2).NameText = "ServiceName"
            .Item(2).InputControlType = Form1.InputControlTypeEnum.TextBox
            .Item(2).QuoteIfSpace = True
            .Item(2).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(2).SyntaxID = 9

            .Item(3).Index = 3
            .Item(3).NameText = "Help"
            .Item(3).Switch = "/?"
            .Item(3).ExecuteOnDBLClick = True

            .Item(3).PermanentBgColor = globalHelpItemBackgroundColor_
            .Item(3).IsHelpItem = True

            ' With four entries the numbering reaches 10 on Help: 7, 8, 9, then 10.
            .Item(3).SyntaxID = 10
        End With

        InitializeNetshRoutingIPXShowStaticServiceData = udtNewData
    End Function

End Module

Module Netsh_Routing_IPX_Show

    ''' <summary>
    ''' Menu level for IPX Show with seven entries, indices 0 to 6, each with SyntaxID 5, one above
    ''' the 4 used for the entries of the IPX root.
    ''' </summary>
    Function InitializeNetshRoutingIPXShowData() As Form1.MyListviewItemsStruct
        Dim udtNewData As Form1.MyListviewItemsStruct = New Form1.MyListviewItemsStruct

        With udtNewData
            ReDim .Item(6)
            .Count = 7

            .ExtractDataOfSelectedItemOnly = True
            .CurrentlySelectedItem = -1

            .Item(0).NameText = "Filter"
            .Item(0).Switch = "filter"
            .Item(0).SyntaxID = 5
            .Item(0).Index = 0
            ' Filter has a child list but no ExecuteOnDBLClick, so it is only a branch to descend
            ' into, unlike Interface, Route and Service.
            .Item(0).SubListviewItems = InitializeNetshRoutingIPXShowFilterData()

            .Item(1).NameText = "Global"
            .Item(1).Switch = "global"
            .Item(1).SyntaxID = 5
            .Item(1).Index = 1
            ' Global has no child list and is a leaf, so its Switch text alone is its content.
            .Item(1).ExecuteOnDBLClick = True
            .Item(1).IsLeaf = True

            .Item(2).NameText = "Interface"
            .Item(2).Switch = "interface"
            .Item(2).SyntaxID = 5
            .Item(2).Index = 2
            .Item(2).ExecuteOnDBLClick = True

            .Item(2).SubListviewItems = InitializeNetshRoutingIPXShowInterfaceData()

            .Item(3).NameText = "Route"
            .Item(3).Switch = "route"
            .Item(3).SyntaxID = 5
            .Item(3).Index = 3
            .Item(3).ExecuteOnDBLClick = True

            .Item(3).SubListviewItems = InitializeNetshRoutingIPXShowRouteData()

            .Item(4).NameText = "Service"
            .Item(4).Switch = "service"
            .Item(4).SyntaxID = 5
            .Item(4).Index = 4
            .Item(4).ExecuteOnDBLClick = True

            .Item(4).SubListviewItems = InitializeNetshRoutingIPXShowServiceData()

            ' StaticRoute and StaticService, unlike Interface, Route and Service, do not set
            ' ExecuteOnDBLClick; their lists begin with a required interface name.
            .Item(5).NameText = "StaticRoute"
            .Item(5).Switch = "staticroute"
            .Item(5).SyntaxID = 5
            .Item(5).Index = 5

            .Item(5).SubListviewItems = InitializeNetshRoutingIPXShowStaticRouteData()

            .Item(6).NameText = "StaticService"
            .Item(6).Switch = "staticservice"
            .Item(6).SyntaxID = 5
            .Item(6).Index = 6

            .Item(6).SubListviewItems = InitializeNetshRoutingIPXShowStaticServiceData()
        End With

        InitializeNetshRoutingIPXShowData = udtNewData
    End Function

End Module

Module Routing_IPX_Update

    ''' <summary>
    ''' Field list for IPX Update: a required interface name sent with the "name=" switch, plus
    ''' Help.
    ''' </summary>
    Function InitializeNetshRoutingIPXUpdateData() As Form1.MyListviewItemsStruct
        Dim udtNewData As Form1.MyListviewItemsStruct = New Form1.MyListviewItemsStruct

        With udtNewData
            .Count = 2
            ReDim .Item(1)

            .ExtractDataOfSelectedItemOnly = False

            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1

            .Item(0).Index = 0
            .Item(0).NameText = "InterfaceName"
            .Item(0).Switch = "name="
            .Item(0).InputControlType = Form1.InputControlTypeEnum.TextBox
            .Item(0).QuoteIfSpace = True
            .Item(0).IsRequired = True
            ' With this flag the typed value is tied to the "name=" text of this entry instead of
            ' standing as its own token.
            .Item(0).ConcatenateTextValueToPrevText = True

            .Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(0).SyntaxID = 7

            .Item(1).Index = 1
            .Item(1).NameText = "Help"
            .Item(1).Switch = "/?"
            .Item(1).ExecuteOnDBLClick = True

            .Item(1).PermanentBgColor = globalHelpItemBackgroundColor_
            .Item(1).IsHelpItem = True

            .Item(1).SyntaxID = 8
        End With

        InitializeNetshRoutingIPXUpdateData = udtNewData
    End Function

End Module

Module Routing_IPX

    ''' <summary>
    ''' IPX root menu with nine entries, each built by its own function and each with SyntaxID 4;
    ''' only Dump also runs on double-click.
    ''' </summary>
    Function InitializeNetshRoutingIPXData() As Form1.MyListviewItemsStruct
        Dim udtNewData As Form1.MyListviewItemsStruct = New Form1.MyListviewItemsStruct

        With udtNewData
            ' Upper bound 8 gives indices 0 to 8, matching Count = 9 and the Index values assigned
            ' below.
            ReDim .Item(8)
            .Count = 9

            .ExtractDataOfSelectedItemOnly = True

            .CurrentlySelectedItem = -1
            .ParentName = "Netsh Routing IPx"

            .Item(0).NameText = "Add"
            .Item(0).Switch = "add"
            .Item(0).SyntaxID = 4
            .Item(0).Index = 0

            ' The child builders run in entry order, so a failure in one stops this function
            ' before the entries after it get their lists.
            .Item(0).SubListviewItems = InitializeNetshRoutingIPXAddData()

            .Item(1).NameText = "Delete"
            .Item(1).Switch = "delete"
            .Item(1).SyntaxID = 4
            .Item(1).Index = 1

            .Item(1).SubListviewItems = InitializeNetshRoutingIPXDeleteData()

            .Item(2).NameText = "Dump"
            .Item(2).Switch = "dump"
            .Item(2).SyntaxID = 4
            .Item(2).Index = 2
            .Item(2).ExecuteOnDBLClick = True

            .Item(2).SubListviewItems = InitializeNetshRoutingIPXDumpData()

            .Item(3).NameText = "NetBIOS"
            .Item(3).Switch = "netbios"
            .Item(3).SyntaxID = 4
            .Item(3).Index = 3

            .Item(3).SubListviewItems = InitializeNetshRoutingIPXNetBIOSData()

            .Item(4).NameText = "RIP"
            .Item(4).Switch = "rip"
            .Item(4).SyntaxID = 4
            .Item(4).Index = 4

            .Item(4).SubListviewItems = InitializeNetshRoutingIPXRIPData()

            .Item(5).NameText = "SAP"
            .Item(5).Switch = "sap"
            .Item(5).SyntaxID = 4
            .Item(5).Index = 5

            .Item(5).SubListviewItems = InitializeNetshRoutingIPXSAPData()

            .Item(6).NameText = "Set"
            .Item(6).Switch = "set"
            .Item(6).SyntaxID = 4
            .Item(6).Index = 6

            .Item(6).SubListviewItems = InitializeNetshRoutingIPXSetData()

            .Item(7).NameText = "Show"
            .Item(7).Switch = "show"
            .Item(7).SyntaxID = 4
            .Item(7).Index = 7

            .Item(7).SubListviewItems = InitializeNetshRoutingIPXShowData()

            .Item(8).NameText = "Update"
            .Item(8).Switch = "update"
            .Item(8).SyntaxID = 4
            .Item(8).Index = 8

            .Item(8).SubListviewItems = InitializeNetshRoutingIPXUpdateData()
        End With

        InitializeNetshRoutingIPXData = udtNewData
    End Function

End Module

Module Routing

    ''' <summary>
    ''' Top of the routing tree with four entries at SyntaxID 3, one below the 4 used by the IPX
    ''' root beneath it.
    ''' </summary>
    Function InitializeNetshRoutingData() As Form1.MyListviewItemsStruct
        Dim udtNewData As Form1.MyListviewItemsStruct = New Form1.MyListviewItemsStruct

        With udtNewData
            ReDim .Item(3)
            .Count = 4

            .ExtractDataOfSelectedItemOnly = True

            .CurrentlySelectedItem = -1
            .ParentName = "Netsh Routing"

            .Item(0).NameText = "Dump"
            .Item(0).Switch = "dump"
            .Item(0).SyntaxID = 3
            .Item(0).Index = 0
            .Item(0).ExecuteOnDBLClick = True

            ' Dump both runs on double-click and opens a child list, the same pairing used for
            ' Dump in the IPX root.
            .Item(0).SubListviewItems = InitializeNetshRoutingDumpData()

            .Item(1).NameText = "IP"
            .Item(1).Switch = "ip"
            .Item(1).SyntaxID = 3
            .Item(1).Index = 1

            .Item(1).SubListviewItems = InitializeNetshRoutingIPData()

            .Item(2).NameText = "IPX"
            .Item(2).Switch = "ipx"
            .Item(2).SyntaxID = 3
            .Item(2).Index = 2

            .Item(2).SubListviewItems = InitializeNetshRoutingIPXData()

            .Item(3).NameText = "Reset"
            .Item(3).Switch = "reset"
            .Item(3).SyntaxID = 3
            .Item(3).Index = 3
            .Item(3).ExecuteOnDBLClick = True

            ' Reset has no child list and is a leaf, while the IP and IPX entries above lead into
            ' deeper menus.
            .Item(3).IsLeaf = True
        End With

        InitializeNetshRoutingData = udtNewData
    End Function

End Module
