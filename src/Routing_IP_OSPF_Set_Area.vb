' Builds the leaf item list for setting OSPF area parameters: the area ID, an authentication
' choice, stub area and summary advertisement yes/no choices, a metric and a help entry.
' Authentication builds its own two-choice list here, while the two yes/no fields take the shared
' yesNoCombo_ list. Syntax IDs run second through sixth across the five fields, and the help entry
' uses the eighth.
Option Compare Text
Option Explicit On 

Module Routing_IP_OSPF_Set_Area

    Public Function InitializeNetshRoutingIPOSPFSetAreaData() As MyListviewItemsStruct

        InitializeNetshRoutingIPOSPFSetAreaData = Nothing

        With InitializeNetshRoutingIPOSPFSetAreaData

            .Count = 6
            ' Six slots, 0 to 5, match Count = 6, so adding a field means changing both.
            ReDim .Item(5)

            .ExtractDataOfSelectedItemOnly = False

            .IsEndOfBranch = True

            .CurrentlySelectedItem = -1

            .ParentName = _
                                            "Netsh routing IP OSPF Set Area"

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

                .NameText = "Authentication"

                .Switch = "auth="

                .InputControlType = InputControlTypeEnum.ComboBox

                .QuoteIfSpace = True


                ' Count = 2 and ReDim upper bound 1 both describe choices 0 and 1, None and
                ' Password, whose switches are their names lowercased.
                .ComboBoxItems.Count = 2

                ReDim .ComboBoxItems.Item(1)

                .ComboBoxItems.Item(0).NameText = "None"
                .ComboBoxItems.Item(0).Switch = "none"

                .ComboBoxItems.Item(1).NameText = "Password"
                .ComboBoxItems.Item(1).Switch = "password"

                .ConcatenateTextValueToPrevText = True

                .PermanentBgColor = _
                globalItemGroup_1_BackgroundColoR_

                .SyntaxID = THIRD_PARAMETER_SYNTAX_ID

            End With

            With .Item(2)

                .Index = 2

                .NameText = "StubArea"

                .Switch = "stubarea="

                .InputControlType = InputControlTypeEnum.ComboBox

                ' Like the authentication field, stub area does not set IsRequired, so that flag
                ' keeps its default.
                .QuoteIfSpace = True

                ' The stub area choices come from the shared yesNoCombo_ list rather than a list
                ' built here.
                .ComboBoxItems = yesNoCombo_

                .ConcatenateTextValueToPrevText = True

                .PermanentBgColor = _
                globalItemGroup_1_BackgroundColoR_

                .SyntaxID = FOURTH_PARAMETER_SYNTAX_ID


            End With

            With .Item(3)

                .Index = 3

                .NameText = "Metric"

                .Switch = "metric="

                .InputControlType = InputControlTypeEnum.TextBox

                ' Metric is required, as is the area ID, but it sets no QuoteIfSpace, unlike the
                ' other fields in this list.
                .IsRequired = True

                .ConcatenateTextValueToPrevText = True

                .PermanentBgColor = _
                globalItemGroup_1_BackgroundColoR_

                .SyntaxID = FIFTH_PARAMETER_SYNTAX_ID

            End With

            With .Item(4)

                .Index = 4

                .NameText = "SummaryAdv"

                .Switch = "sumadv="

                .InputControlType = InputControlTypeEnum.ComboBox

                .QuoteIfSpace = True

                ' Assigning the shared list replaces ComboBoxItems as a whole, so this field needs
                ' no Count or ReDim.
                .ComboBoxItems = yesNoCombo_

                .ConcatenateTextValueToPrevText = True

                .PermanentBgColor = _
                globalItemGroup_1_BackgroundColoR_

                .SyntaxID = SIXTH_PARAMETER_SYNTAX_ID

            End With


            With .Item(5)

                .Index = 5

                .NameText = "Help"

                .Switch = "/?"

                ' Help is the last slot and the only item flagged to run on double-click.
                .ExecuteOnDBLClick = True

                .PermanentBgColor = _
                globalHelpItemBackgroundColor_

                .IsHelpItem = True

                .SyntaxID = EIGHTH_PARAMETER_SYNTAX_ID

            End With




        End With


    End Function



End Module
