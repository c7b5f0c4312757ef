' Builds the leaf item list for deleting an OSPF route filter: a required filter address text
' field, a required mask text field and a help entry, with syntax IDs second through fourth. The
' list is item 5 of the OSPF delete tree.
Option Compare Text
Option Explicit On

Module Routing_IP_OSPF_Delete_RouteFilter

    Public Function InitializeNetshRoutingIPOSPFDeleteRouteFilterData() _
    As MyListviewItemsStruct

        InitializeNetshRoutingIPOSPFDeleteRouteFilterData = Nothing

        With InitializeNetshRoutingIPOSPFDeleteRouteFilterData

            .Count = 3

            ' Three slots, 0 to 2, match Count = 3.
            ReDim .Item(2)

            .ExtractDataOfSelectedItemOnly = False

            .IsEndOfBranch = True


            .CurrentlySelectedItem = -1

            .ParentName = _
                                            "Netsh routing IP OSPF Delete RouteFilter"

            With .Item(0)

                .Index = 0

                .NameText = "FilterIP"
                .Switch = "filter="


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


                ' The mask field sets no Switch or ConcatenateTextValueToPrevText, so those keep
                ' their defaults, while the address field before it has the filter= switch.
                .NameText = "FilterMask"

                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True

                .PermanentBgColor = _
                globalItemGroup_1_BackgroundColoR_

                .SyntaxID = THIRD_PARAMETER_SYNTAX_ID

            End With

            With .Item(2)

                .Index = 2

                .NameText = "Help"

                .Switch = "/?"

                ' Help sits in the last slot and alone runs on double-click.
                .ExecuteOnDBLClick = True

                .PermanentBgColor = _
                globalHelpItemBackgroundColor_

                .IsHelpItem = True

                .SyntaxID = FOURTH_PARAMETER_SYNTAX_ID

            End With

        End With


    End Function


End Module
