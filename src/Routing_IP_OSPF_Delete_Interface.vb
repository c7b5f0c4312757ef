' Builds the leaf item list for deleting an OSPF interface: three required text fields for the
' interface name, its address and its subnet mask, plus a help entry. The fields carry consecutive
' syntax IDs from second to fourth, with help fifth, and each field's switch ends in '='. The list
' becomes item 1 of the OSPF delete tree.
Option Compare Text
Option Explicit On 

Module Routing_IP_OSPF_Delete_Interface

    Public Function InitializeNetshRoutingIPOSPFDeleteInterfaceData() _
    As MyListviewItemsStruct


        InitializeNetshRoutingIPOSPFDeleteInterfaceData = Nothing

        With InitializeNetshRoutingIPOSPFDeleteInterfaceData

            .Count = 4
            ' Four slots, 0 to 3, match Count = 4, and both must change together if a field is
            ' added.
            ReDim .Item(3)

            .ExtractDataOfSelectedItemOnly = False

            .IsEndOfBranch = True

            .CurrentlySelectedItem = -1

            .ParentName = _
                                            "Netsh routing IP OSPF Delete Interface"

            With .Item(0)

                .Index = 0


                .NameText = "InterfaceName"


                .Switch = "name="


                .InputControlType = InputControlTypeEnum.TextBox

                ' Each of the three text fields sets QuoteIfSpace, IsRequired and
                ' ConcatenateTextValueToPrevText alike; only the name, switch and syntax ID
                ' differ.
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

                .NameText = "SubnetMask"

                .Switch = "mask="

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

                ' Only the help entry sets ExecuteOnDBLClick and IsHelpItem, and it has no input
                ' control type.
                .ExecuteOnDBLClick = True

                .PermanentBgColor = _
                globalHelpItemBackgroundColor_

                .IsHelpItem = True

                .SyntaxID = FIFTH_PARAMETER_SYNTAX_ID

            End With

        End With


    End Function

End Module
