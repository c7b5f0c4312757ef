' Builds the leaf item list for setting global OSPF parameters: a required router ID text field,
' an AS border yes/no choice, a log level choice and a help entry. The AS border field takes the
' shared yesNoCombo_ list, while the log level field builds its own four choices here. Syntax IDs
' run second through fifth in slot order.
Option Compare Text
Option Explicit On 

Module Routing_IP_OSPF_Set_Global

    Public Function InitializeNetshRoutingIPOSPFSetGlobalData() _
    As MyListviewItemsStruct

        InitializeNetshRoutingIPOSPFSetGlobalData = Nothing

        With InitializeNetshRoutingIPOSPFSetGlobalData

            .Count = 4
            ' Four slots, 0 to 3, match Count = 4.
            ReDim .Item(3)

            .ExtractDataOfSelectedItemOnly = False

            .IsEndOfBranch = True

            .CurrentlySelectedItem = -1

            .ParentName = _
                                            "Netsh routing IP OSPF Set Global"


            With .Item(0)

                .Index = 0


                .NameText = "RouterID"


                .Switch = "routerid="

                .InputControlType = InputControlTypeEnum.TextBox

                .QuoteIfSpace = True

                ' The router ID is the only required field; the two combo fields do not set
                ' IsRequired.
                .IsRequired = True

                .ConcatenateTextValueToPrevText = True

                .PermanentBgColor = _
                globalItemGroup_1_BackgroundColoR_

                .SyntaxID = SECOND_PARAMETER_SYNTAX_ID

            End With

            With .Item(1)

                .Index = 1


                .NameText = "ASBorder"


                .Switch = "asborder="

                .InputControlType = InputControlTypeEnum.ComboBox

                .QuoteIfSpace = True

                ' AS border reuses the shared yesNoCombo_ list.
                .ComboBoxItems = yesNoCombo_

                .ConcatenateTextValueToPrevText = True

                .PermanentBgColor = _
                globalItemGroup_1_BackgroundColoR_

                .SyntaxID = THIRD_PARAMETER_SYNTAX_ID

            End With

            With .Item(2)

                .Index = 2


                .NameText = "LogLevel"


                .Switch = "loglevel="

                .InputControlType = InputControlTypeEnum.ComboBox

                .QuoteIfSpace = True

                ' Count = 4 and ReDim upper bound 3 both describe choices 0 to 3, so adding a
                ' level means raising both.
                .ComboBoxItems.Count = 4

                ReDim .ComboBoxItems.Item(3)

                ' Each level's switch is its display name lowercased; for example, index 1 shows
                ' Error and carries error.
                .ComboBoxItems.Item(0).NameText = "None"
                .ComboBoxItems.Item(0).Switch = "none"

                .ComboBoxItems.Item(1).NameText = "Error"
                .ComboBoxItems.Item(1).Switch = "error"

                .ComboBoxItems.Item(2).NameText = "Warn"
                .ComboBoxItems.Item(2).Switch = "warn"

                .ComboBoxItems.Item(3).NameText = "Info"
                .ComboBoxItems.Item(3).Switch = "info"

                .ConcatenateTextValueToPrevText = True

                .PermanentBgColor = _
                globalItemGroup_1_BackgroundColoR_

                .SyntaxID = FOURTH_PARAMETER_SYNTAX_ID

            End With


            With .Item(3)

                .Index = 3

                .NameText = "Help"

                .Switch = "/?"

                ' Help sits in the last slot and alone runs on double-click.
                .ExecuteOnDBLClick = True

                .PermanentBgColor = _
                globalHelpItemBackgroundColor_

                .IsHelpItem = True

                .SyntaxID = FIFTH_PARAMETER_SYNTAX_ID

            End With

        End With


    End Function


End Module
