' Builds the parameter list for adding a routing IP boundary, following the syntax in the
' function's comment: a required interface name, an optional group address, group mask and scope
' name, then help. Each input is a text box whose switch ends in "=", and the items come in the
' same order as the command syntax.
Option Explicit On
Option Strict On

Module Routing_IP_Add_Boundary

    Public Function InitializeNetshRoutingIPAddBoundaryData() As Form1.MyListviewItemsStruct
        'Netsh>Interface>add boundary [name=]<interface> [[grpaddr=]<address>] [[grpmask=]<mask>] [[scopename=]<name>]
        Dim Data As Form1.MyListviewItemsStruct
        Dim Index As Integer

        ' Count 5 matches ReDim .Item(4), which gives indices 0 to 4, and each item's Index field
        ' repeats its position.
        With Data
            .Count = 5
            ReDim .Item(4)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh routing IP Add Boundary"

            Index = 0
            With Data.Item(Index)
                .Index = 0
                .NameText = "InterfaceName"
                .Switch = "name="
                .ConcatenateTextValueToPrevText = True
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                ' Only the interface name is required, which matches the unbracketed <interface>
                ' in the syntax comment; the other three inputs are bracketed there and are left
                ' optional.
                .IsRequired = True
                ' This entry uses background group 3, while the optional inputs share group 1 and
                ' help uses the help colour.
                .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
                .SyntaxID = 6
            End With

            Index = 1
            With Data.Item(Index)
                .Index = 1
                .NameText = "GroupAddress"
                .Switch = "grpaddr="
                .ConcatenateTextValueToPrevText = True
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With


            Index = 2
            With Data.Item(Index)
                .Index = 2
                .NameText = "GroupMask"
                .Switch = "grpmask="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            Index = 3
            With Data.Item(Index)
                .Index = 3
                .NameText = "ScopeName"
                .Switch = "scopename="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With

            Index = 4
            With Data.Item(Index)
                .Index = 4
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                ' SyntaxID runs from 6 through 10 across the five items in order.
                .SyntaxID = 10
            End With

        End With

        InitializeNetshRoutingIPAddBoundaryData = Data

    End Function

End Module
