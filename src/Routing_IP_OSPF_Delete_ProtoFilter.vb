' Builds the leaf item list for deleting an OSPF protocol filter: a required combo box of six
' protocol choices and a help entry. Each combo choice pairs a display name with a lowercase
' keyword as its switch. The list is item 3 of the OSPF delete tree.
Option Compare Text
Option Explicit On 

Module Routing_IP_OSPF_Delete_ProtoFilter

    Public Function InitializeNetshRoutingIPOSPFDeleteProtoFilterData() _
    As MyListviewItemsStruct


        InitializeNetshRoutingIPOSPFDeleteProtoFilterData = Nothing

        With InitializeNetshRoutingIPOSPFDeleteProtoFilterData

            .Count = 2
            ReDim .Item(1)

            .ExtractDataOfSelectedItemOnly = False

            .IsEndOfBranch = True

            .CurrentlySelectedItem = -1

            .ParentName = _
                                            "Netsh routing IP OSPF Delete ProtoFilter"

            With .Item(0)

                .Index = 0

                .NameText = "Filter"

                .Switch = "filter="

                .InputControlType = InputControlTypeEnum.ComboBox

                .QuoteIfSpace = True

                .IsRequired = True

                ' Count = 6 and ReDim upper bound 5 both describe choices 0 to 5, so a new choice
                ' needs both raised.
                .ComboBoxItems.Count = 6

                ReDim .ComboBoxItems.Item(5)

                ' Each choice's switch is its display name lowercased; for example, index 2 shows
                ' RIP and has the switch rip.
                .ComboBoxItems.Item(0).NameText = "AutoStatic"
                .ComboBoxItems.Item(0).Switch = "autostatic"


                .ComboBoxItems.Item(1).NameText = "Local"
                .ComboBoxItems.Item(1).Switch = "local"

                .ComboBoxItems.Item(2).NameText = "RIP"
                .ComboBoxItems.Item(2).Switch = "rip"

                .ComboBoxItems.Item(3).NameText = "SNMP"
                .ComboBoxItems.Item(3).Switch = "snmp"

                .ComboBoxItems.Item(4).NameText = "NonDOD"
                .ComboBoxItems.Item(4).Switch = "nondod"

                .ComboBoxItems.Item(5).NameText = "Static"
                .ComboBoxItems.Item(5).Switch = "static"

                .ConcatenateTextValueToPrevText = True

                .PermanentBgColor = _
                globalItemGroup_1_BackgroundColoR_

                .SyntaxID = SECOND_PARAMETER_SYNTAX_ID

            End With

            With .Item(1)

                .Index = 1

                .NameText = "Help"

                .Switch = "/?"

                ' Help sits in the last slot and is the only item here that runs on double-click.
                .ExecuteOnDBLClick = True

                .PermanentBgColor = _
                globalHelpItemBackgroundColor_

                .IsHelpItem = True

                .SyntaxID = THIRD_PARAMETER_SYNTAX_ID


            End With

        End With


    End Function

End Module
