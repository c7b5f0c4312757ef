' Defines the parameter list for IPX Show Filter, a node marked IsEndOfBranch that holds only a
' required text interface name and a help entry; unlike SAP Show Filter, it has no Mode choice.
Option Strict On
Option Explicit On 

Module Routing_IPX_Show_Filter

''' <summary>
''' InitializeNetshRoutingIPXShowFilterData
''' </summary>
Public Function InitializeNetshRoutingIPXShowFilterData() As Form1.MyListviewItemsStruct

    With InitializeNetshRoutingIPXShowFilterData
        ReDim .Item(1)
        .Count = 2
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

        ' With just two items, ReDim .Item(1) and Count = 2 agree, and Help takes SyntaxID 8.
        With .Item(1)
            .Index = 1
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 8
        End With

    End With

End Function

End Module
