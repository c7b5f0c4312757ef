' Builds the option table for the TraceRoute command as one Form1.MyListviewItemsStruct, returned
' through the function's own name. Element 0 is the required target name with no Switch, elements
' 1 to 8 are switches, and element 9 is the help entry. Here the elements are written in array
' order, each With block filling only its own slot.
Option Compare Text
Option Strict Off

Module TraceRoute

    Public Function InitializeTraceRouteData() As Form1.MyListviewItemsStruct
        With InitializeTraceRouteData
            ' ReDim below uses Count - 1 as the upper bound, so 10 gives indices 0 through 9.
            ' Count must match the number of With blocks.
            .Count = 10

            ReDim .Item(.Count - 1)

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            .CurrentlySelectedItem = 0
            .ParentName = "TraceRoute"

            With .Item(0)

                ' The target fills slot 0 and is the only entry without a Switch. It uses the
                ' third colour group, where the PathPing and Ping targets use the sixth.
                .Index = 0
                .NameText = "TargetName"
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.tracert_targetname

            End With


            'doNOTresolve >>
            With .Item(1)
                .Index = 1
                .NameText = "DontResolveAddressesToHosts"
                .Switch = "-d"
                .InputControlType = Form1.InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.tracert_dnr
            End With

            '-h
            With .Item(2)
                .NameText = "MaximumHops"
                .Switch = "-h"
                ' Within a With block the assignment order is free. Index is set after NameText
                ' here but still equals the array position, 2.
                .Index = 2
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.tracert_mh
            End With

            '-j >>

            With .Item(3)
                .Index = 3
                .NameText = "LooseSourceRouteAlongHostList"
                .Switch = "-j"
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.tracert_lsr

            End With

            'timeout (-w) >>
            With .Item(4)
                .Index = 4
                .NameText = "Timeout"
                .Switch = "-w"
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.tracert_w
            End With

            '-R
            With .Item(5)
                .Index = 5
                .NameText = "TraceRoundTripPath"
                .Switch = "-R"
                .InputControlType = Form1.InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.tracert_R
            End With

            'sourceaddress (-s) >>
            With .Item(6)
                .Index = 6
                .NameText = "SourceAddress"
                ' Switch is the uppercase "-S".
                .Switch = "-S"
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.tracert_S
            End With

            'force ipv4 (-4) >>
            With .Item(7)
                .Index = 7
                .NameText = "ForceIPv4"
                .Switch = "-4"
                .InputControlType = Form1.InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.tracert_4
            End With

            With .Item(8)
                .Index = 8
                .NameText = "ForceIPv6"
                .Switch = "-6"
                .InputControlType = Form1.InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.tracert_6
            End With

            With .Item(9)
                ' Help takes the highest slot, Count - 1 = 9. It is marked by IsHelpItem and
                ' ExecuteOnDBLClick with no InputControlType set.
                .Index = 9
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = Form1.SyntaxIdentities.tracert_h
            End With

        End With

    End Function


End Module
