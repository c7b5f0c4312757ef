' Builds the OSPF Add Neighbor parameter page. It has required text boxes for interface name,
' interface address, neighbor address and neighbor priority, then Help. Each of the four
' parameters sets QuoteIfSpace, IsRequired and ConcatenateTextValueToPrevText and has a switch
' ending in '='. SyntaxID runs from 7 to 11 across the five entries.
Option Compare Text

Imports Microsoft.Win32
Imports System
Imports System.Reflection

Module Routing_IP_OSPF_Add_Neighbor
    Public Function InitializeNetshRoutingIPOSPFAddNeighborData() As Form1.MyListviewItemsStruct
        With InitializeNetshRoutingIPOSPFAddNeighborData
            .Count = 5
            ' Bounds of 4 give five elements, indexes 0 to 4, so a Count of 5 and the Index values
            ' below agree with the array.
            .Item = New Form1.MyListviewItemStruct(4) {}
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh routing IP OSPF Add Neighbor"

            With .Item(0)
                .Index = 0
                .NameText = "InterfaceName"
                .Switch = "name="
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 7
            End With

            With .Item(1)
                .Index = 1
                .NameText = "Address"
                ' The interface address uses addr= while the neighbor's address uses nbraddr=, so
                ' the two values are told apart by their switch.
                .Switch = "addr="
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            With .Item(2)
                .Index = 2
                .NameText = "NeighborAddress"
                .Switch = "nbraddr="
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With

            With .Item(3)
                .Index = 3
                .NameText = "NeighborPriority"
                .Switch = "nbrprio="
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                ' Priority is taken as free text like the addresses; no combo box or bounds are
                ' configured for it.
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 10
            End With

            With .Item(4)
                .Index = 4
                .NameText = "Help"
                .Switch = "/?"
                ' Help sets no InputControlType or IsRequired, unlike the four parameters above
                ' it.
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = 11
            End With
        End With
    End Function
End Module
