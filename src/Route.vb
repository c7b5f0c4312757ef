' Builds the option table for the Route command as one Form1.MyListviewItemsStruct, returned
' through the function's own name. Unlike the other tables, there is no target entry. Elements 0
' and 1 are flag checkboxes, element 2 is a required ComboBox holding the command verbs, and
' elements 3 to 7 take typed values. Element 8 is the help entry.
Option Compare Text
Option Strict Off

Module Route

    Public Function InitializeRouteData() As Form1.MyListviewItemsStruct
        With InitializeRouteData
            ' With ReDim using Count - 1 as the upper bound, 9 gives indices 0 through 8, one per
            ' With block below.
            .Count = 9

            ReDim .Item(.Count - 1)

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' Selection starts on element 2, the required Command combo box, rather than on
            ' element 0 as in the other tables.
            .CurrentlySelectedItem = 2
            .ParentName = "Route"


            '-f >>
            With .Item(0)
                ' Element 0 here is the -f flag, not a target name, so index 0 carries no special
                ' meaning in this table.
                .Index = 0
                .NameText = "ClearAllGatewayEntries"

                .Switch = "-f"

                .InputControlType = Form1.InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.route_f

            End With

            '-p >>
            With .Item(1)
                .Index = 1
                .NameText = "Persistent"
                .Switch = "-p"
                .InputControlType = Form1.InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.route_p
            End With


            'command >>
            With .Item(2)
                .NameText = "Command"
                .Index = 2
                ' This is the only ComboBox entry in the table. Its choices live in a nested
                ' ComboBoxItems list rather than in a typed value.
                .InputControlType = Form1.InputControlTypeEnum.ComboBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .IsRequired = True
                .SyntaxID = Form1.SyntaxIdentities.route_command

                ' ReDim's bound of 3 gives four slots, 0 to 3, matching the Count of 4 set next.
                ' Each choice pairs a display NameText with a lowercase verb in Switch.
                ReDim .ComboBoxItems.Item(3)
                .ComboBoxItems.Count = 4
                .ComboBoxItems.Item(0).NameText = "Print"
                .ComboBoxItems.Item(0).Switch = "print"
                .ComboBoxItems.Item(1).NameText = "Add"
                .ComboBoxItems.Item(1).Switch = "add"
                .ComboBoxItems.Item(2).NameText = "Delete"
                .ComboBoxItems.Item(2).Switch = "delete"
                .ComboBoxItems.Item(3).NameText = "Change"
                .ComboBoxItems.Item(3).Switch = "change"
            End With


            '-destination >>
            With .Item(3)
                .Index = 3
                ' Destination and Gateway (element 5) set no Switch.
                .NameText = "Destination"
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.route_dest
            End With

            '-mask >>
            With .Item(4)
                .Index = 4
                .NameText = "DestinationMask"
                ' MASK, IF and METRIC are uppercase keywords in Switch rather than hyphen
                ' switches.
                .Switch = "MASK"
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.route_dest_mask
            End With

            '-gateway >>
            With .Item(5)
                .Index = 5
                .NameText = "Gateway"
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.route_gateway
            End With

            '-if >>
            With .Item(6)
                .Index = 6
                .NameText = "InterfaceNumber"
                .Switch = "IF"
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.route_interface
            End With

            'metric >>
            With .Item(7)
                .Index = 7
                .NameText = "RouteMetric"
                .Switch = "METRIC"
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.route_metric
            End With

            'help >>
            With .Item(8)
                ' Help again takes the last slot, Count - 1 = 8.
                .Index = 8
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = Form1.SyntaxIdentities.route_h
            End With


        End With
    End Function


End Module
