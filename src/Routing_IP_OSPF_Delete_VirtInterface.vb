' Builds the leaf item list for deleting an OSPF virtual interface: required text fields for the
' transit area ID and the virtual neighbor ID, followed by a help entry. Both fields use the same
' flags and differ only in name, switch and syntax ID. The list is item 6 of the OSPF delete tree.
Option Compare Text
Option Explicit On

Module Routing_IP_OSPF_Delete_VirtInterface

    Public Function InitializeNetshRoutingIPOSPFDeleteVirtInterfaceData() _
    As MyListviewItemsStruct

        InitializeNetshRoutingIPOSPFDeleteVirtInterfaceData = Nothing

        With InitializeNetshRoutingIPOSPFDeleteVirtInterfaceData

            .Count = 3

            ' Three slots, 0 to 2, match Count = 3.
            ReDim .Item(2)

            .ExtractDataOfSelectedItemOnly = False

            .IsEndOfBranch = True


            .CurrentlySelectedItem = -1

            ' The parent name ends in virtif, matching this entry's switch in the top-level list
            ' rather than its VirtInterface display name.
            .ParentName = _
                                            "Netsh routing IP OSPF Delete virtif"

            With .Item(0)

                .Index = 0

                .NameText = "TransitAreaID"

                .Switch = "transareaid="

                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True

                .PermanentBgColor = _
                globalItemGroup_1_BackgroundColoR_

                .SyntaxID = SECOND_PARAMETER_SYNTAX_ID

            End With

            With .Item(1)

                .Index = 1


                .NameText = "VirtualNeighborID"

                .Switch = "virtnbrid="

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

                .NameText = "Help"

                .Switch = "/?"

                .ExecuteOnDBLClick = True

                .PermanentBgColor = _
                globalHelpItemBackgroundColor_

                .IsHelpItem = True

                ' Help takes the fourth syntax ID, the one after the last field.
                .SyntaxID = FOURTH_PARAMETER_SYNTAX_ID

            End With

        End With


    End Function

End Module
