' Builds the leaf item list for deleting an OSPF address range: required text fields for the area
' ID, the range address and the range mask, plus a help entry. The fields take syntax IDs second
' through fourth and help takes the fifth. The list is item 4 of the OSPF delete tree.
Option Compare Text
Option Explicit On 

Module Routing_IP_OSPF_Delete_Range

    Public Function InitializeNetshRoutingIPOSPFDeleteRangeData() _
    As MyListviewItemsStruct


        InitializeNetshRoutingIPOSPFDeleteRangeData = Nothing

        With InitializeNetshRoutingIPOSPFDeleteRangeData

            .Count = 4
            ' Four slots, 0 to 3, match Count = 4.
            ReDim .Item(3)

            .ExtractDataOfSelectedItemOnly = False

            .IsEndOfBranch = True

            .CurrentlySelectedItem = -1

            .ParentName = _
                                            "Netsh routing IP OSPF Delete Range"

            With .Item(0)

                .Index = 0

                .NameText = "AreaID"

                .Switch = "areaid="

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

                .NameText = "RangeIPAddress"


                .Switch = "range="


                ' Unlike the area ID field, this one does not set QuoteIfSpace, so that flag keeps
                ' its default.
                .InputControlType = InputControlTypeEnum.TextBox

                .IsRequired = True

                .ConcatenateTextValueToPrevText = True

                .PermanentBgColor = _
                globalItemGroup_1_BackgroundColoR_

                .SyntaxID = THIRD_PARAMETER_SYNTAX_ID

            End With

            With .Item(2)

                .Index = 2

                .NameText = "RangeMask"


                ' The mask field sets no Switch, QuoteIfSpace or ConcatenateTextValueToPrevText,
                ' so those keep their defaults. Only its name, input type, required flag, color
                ' and syntax ID are set.
                .InputControlType = InputControlTypeEnum.TextBox

                .IsRequired = True

                .PermanentBgColor = _
                globalItemGroup_1_BackgroundColoR_

                .SyntaxID = FOURTH_PARAMETER_SYNTAX_ID

            End With


            With .Item(3)

                .Index = 3

                .NameText = "Help"

                .Switch = "/?"

                .ExecuteOnDBLClick = True

                .PermanentBgColor = _
                globalHelpItemBackgroundColor_

                .IsHelpItem = True

                .SyntaxID = FIFTH_PARAMETER_SYNTAX_ID

            End With

        End With


    End Function


End Module
