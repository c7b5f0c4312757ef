' Defines the parameter list for IPX Set StaticService, eight items in a node marked
' IsEndOfBranch. Three required text items with no Switch come first: InterfaceName, ServiceType
' and ServiceName. They are followed by four optional text items whose switches end in =
' (NETWORK=, NODE=, SOCKET= and HOPS=), and then the help entry. Unlike the other leaf lists here,
' this one also sets a ParentName.
Option Strict On
Option Explicit On 

Module Routing_IPX_Set_StaticService

''' <summary>
''' InitializeNetshRoutingIPXSetStaticServiceData
''' </summary>
Public Function InitializeNetshRoutingIPXSetStaticServiceData() As Form1.MyListviewItemsStruct

    With InitializeNetshRoutingIPXSetStaticServiceData
        ' ReDim .Item(7) gives slots 0 to 7, matching Count = 8; each Index equals its slot.
        ReDim .Item(7)
        .Count = 8
        .ExtractDataOfSelectedItemOnly = False
        .IsEndOfBranch = True
        .CurrentlySelectedItem = -1
        .ParentName = "Netsh routing ipx Set staticservice"

        With .Item(0)
            .Index = 0
            .NameText = "InterfaceName"
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With

        With .Item(1)
            .Index = 1
            .NameText = "ServiceType"
            ' ServiceType is a free text entry (InputControlType 1), not a pick list.
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With

        With .Item(2)
            .Index = 2
            .NameText = "ServiceName"
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 9
        End With

        ' Network is the one keyword item coloured with group 1, the same colour as the required
        ' items; Node, Socket and Hops use group 2.
        With .Item(3)
            .Index = 3
            .NameText = "Network"
            .Switch = "NETWORK="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 10
        End With

        With .Item(4)
            .Index = 4
            .NameText = "Node"
            .Switch = "NODE="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 11
        End With

        With .Item(5)
            .Index = 5
            .NameText = "Socket"
            .Switch = "SOCKET="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 12
        End With

        With .Item(6)
            .Index = 6
            .NameText = "Hops"
            .Switch = "HOPS="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 13
        End With

        ' Help is last, at index 7, with SyntaxID 14, which ends the consecutive run that starts
        ' at 7 for InterfaceName.
        With .Item(7)
            .Index = 7
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 14
        End With

    End With

End Function

End Module
