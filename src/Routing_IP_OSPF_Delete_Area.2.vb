' Builds the leaf item list for deleting an OSPF area: one required text field for the area ID and
' a help entry, with IsEndOfBranch set to mark the end of the branch.
Option Explicit On 

Module Routing_IP_OSPF_Delete_Area

    Public Function InitializeNetshRoutingIPOSPFDeleteAreaData() As MyListviewItemsStruct

        InitializeNetshRoutingIPOSPFDeleteAreaData = Nothing

        With InitializeNetshRoutingIPOSPFDeleteAreaData

            .Count = 2
            ' Upper bound 1 gives two slots, matching Count = 2.
            ReDim .Item(1)

            ' Unlike the top-level list, ExtractDataOfSelectedItemOnly is False here.
            .ExtractDataOfSelectedItemOnly = False

            .IsEndOfBranch = True

            .CurrentlySelectedItem = -1

            .ParentName = _
                                            "Netsh routing IP OSPF Delete Area"

            With .Item(0)

                .Index = 0

                .NameText = "AreaID"

                .Switch = "areaid="

                ' The input type comes from the TEXT_CONTROL constant, where the sibling builders
                ' use InputControlTypeEnum.TextBox.
                .InputControlType = TEXT_CONTROL

                .QuoteIfSpace = True

                .IsRequired = True

                .ConcatenateTextValueToPrevText = True


                .PermanentBgColor = _
                globalItemGroup_1_BackgroundColoR_

                .SyntaxID = SECOND_PARAMETER_SYNTAX_ID

            End With

            With .Item(1)

                .Index = 1

                .NameText = "Help"

                .Switch = "/?"

                .ExecuteOnDBLClick = True

                .PermanentBgColor = _
                globalHelpItemBackgroundColor_

                .IsHelpItem = True

                .SyntaxID = THIRD_PARAMETER_SYNTAX_ID

            End With

        End With


    End Function


End Module
