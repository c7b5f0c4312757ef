' Defines the parameter list for IPX Set StaticRoute, six items in all, in a node marked
' IsEndOfBranch. InterfaceName and Network are required text entries with no Switch.
' NextHopMACAddress, Ticks and Hops are optional text entries with keyword switches ending in =
' and ConcatenateTextValueToPrevText set, and a help entry closes the list.
Option Strict On
Option Explicit On 

Module Routing_IPX_Set_StaticRoute

''' <summary>
''' InitializeNetshRoutingIPXSetStaticRouteData
''' </summary>
Public Function InitializeNetshRoutingIPXSetStaticRouteData() As Form1.MyListviewItemsStruct

    With InitializeNetshRoutingIPXSetStaticRouteData
        ' ReDim .Item(5) gives slots 0 to 5, so Count is 6 and Help sits at index 5.
        ReDim .Item(5)
        .Count = 6
        .ExtractDataOfSelectedItemOnly = False
        .IsEndOfBranch = True
        .CurrentlySelectedItem = -1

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
            .NameText = "Network"
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With

        ' Colour groups split the list: the two required items use group 1 and the three keyword
        ' items use group 2.
        With .Item(2)
            .Index = 2
            .NameText = "NextHopMACAddress"
            .Switch = "NEXTHOPMACADDRESS="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 9
        End With

        With .Item(3)
            .Index = 3
            .NameText = "Ticks"
            .Switch = "TICKS="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 10
        End With

        With .Item(4)
            .Index = 4
            .NameText = "Hops"
            ' Hops uses the same HOPS= switch as the Hops item in the StaticService list.
            .Switch = "HOPS="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .SyntaxID = 11
        End With

        ' Help takes SyntaxID 12, continuing the run of 7 to 11 used by the items above it.
        With .Item(5)
            .Index = 5
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 12
        End With

    End With

End Function

End Module
