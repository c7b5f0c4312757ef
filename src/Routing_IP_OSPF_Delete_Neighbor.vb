' Builds the leaf item list for deleting an OSPF neighbor: required text fields for the interface
' name, the interface address and the neighbor address, plus a help entry. It follows the same
' layout as the interface delete list and differs in its third field, whose switch is nbraddr=,
' and in the help entry's syntax ID. The result becomes item 2 of the OSPF delete tree.
Option Compare Text
Option Explicit On 

Module Routing_IP_OSPF_Delete_Neighbor

    Public Function InitializeNetshRoutingIPOSPFDeleteNeighborData() _
    As MyListviewItemsStruct


        InitializeNetshRoutingIPOSPFDeleteNeighborData = Nothing

        With InitializeNetshRoutingIPOSPFDeleteNeighborData

            .Count = 4
            ' Four slots, 0 to 3, match Count = 4.
            ReDim .Item(3)

            .ExtractDataOfSelectedItemOnly = False

            .IsEndOfBranch = True

            .CurrentlySelectedItem = -1

            .ParentName = _
                                            "Netsh routing IP OSPF Delete Neighbor"

            With .Item(0)

                ' Each item's Index equals its array slot, 0 through 3.
                .Index = 0


                .NameText = "InterfaceName"


                .Switch = "name="


                .InputControlType = InputControlTypeEnum.TextBox

                ' All three fields set the same QuoteIfSpace, IsRequired and
                ' ConcatenateTextValueToPrevText flags.
                .QuoteIfSpace = True

                .IsRequired = True

                .ConcatenateTextValueToPrevText = True

                .PermanentBgColor = _
                globalItemGroup_1_BackgroundColoR_

                .SyntaxID = SECOND_PARAMETER_SYNTAX_ID

            End With

            With .Item(1)

                .Index = 1

                .NameText = "Address"

                .Switch = "addr="

                .InputControlType = InputControlTypeEnum.TextBox

                .QuoteIfSpace = True

                .IsRequired = True

                .ConcatenateTextValueToPrevText = True

                .PermanentBgColor = _
                globalItemGroup_1_BackgroundColoR_

                .SyntaxID = THIRD_PARAMETER_SYNTAX_ID

            End With

            With .Item(2)

                .Index = 2

                .NameText = "NeighborAddress"

                .Switch = "nbraddr="

                .InputControlType = InputControlTypeEnum.TextBox

                .QuoteIfSpace = True

                .IsRequired = True

                .ConcatenateTextValueToPrevText = True

                .PermanentBgColor = _
                globalItemGroup_1_BackgroundColoR_

                .SyntaxID = FOURTH_PARAMETER_SYNTAX_ID

            End With


            With .Item(3)

                .Index = 3

                .NameText = "Help"

                .Switch = "/?"

                ' The help entry has no InputControlType and is flagged to run on double-click
                ' instead.
                .ExecuteOnDBLClick = True

                .PermanentBgColor = _
                globalHelpItemBackgroundColor_

                .IsHelpItem = True

                .SyntaxID = SIXTH_PARAMETER_SYNTAX_ID

            End With

        End With


    End Function

End Module
