' Builds the option table for the Ping command as one Form1.MyListviewItemsStruct, returned
' through the function's own name without an explicit Return. Element 0 is the required target
' name with no Switch, elements 1 to 16 are switches, and element 17 is the help entry. Checkbox
' entries stand for bare flags, and TextBox entries stand for switches that take a value. Elements
' 10 and 11 name each other in ExclusiveList, which ties the -j and -k source-route options
' together as a pair. Blocks are written out of array order; each touches only its own element, so
' the order is free.
Option Compare Text
Option Strict Off

Module Ping

    Public Function InitializePingData() As Form1.MyListviewItemsStruct
        With InitializePingData
            ' ReDim below uses Count - 1 as the upper bound, so 18 gives indices 0 through 17.
            ' That covers the target, sixteen switches and help, and Count must change together
            ' with the number of With blocks.
            .Count = 18

            ReDim .Item(.Count - 1)

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' Selection starts on element 0, the target name.
            .CurrentlySelectedItem = 0
            .ParentName = "Ping"

            '-t >>
            With .Item(1)
                ' Index repeats the array position. Keep the two equal when adding or moving
                ' entries.
                .Index = 1
                .NameText = "Continuous"
                .Switch = "-t"
                .InputControlType = Form1.InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.ping_t
            End With

            '-a >>
            With .Item(2)
                .Index = 2
                .NameText = "ResolveAddressesToHosts"
                .Switch = "-a"
                .InputControlType = Form1.InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.ping_a
            End With

            '-n >>
            With .Item(3)
                .Index = 3
                .NameText = "NunberOfEchoRequests"
                .Switch = "-n"
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.ping_n
            End With

            '-l >>

            With .Item(4)
                .Index = 4
                .NameText = "SendBufferSize"
                ' These value switches pair a Switch with a TextBox. QuoteIfSpace is set on some
                ' of them and not on others such as -i, -r and -w.
                .Switch = "-l"
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.ping_l
            End With

            '-f >>
            With .Item(5)
                .Index = 5
                .NameText = "DontFragmentFlagInPacket"
                .Switch = "-f"
                .InputControlType = Form1.InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.ping_f
            End With

            '-i >>
            With .Item(6)
                .Index = 6
                .NameText = "TTL"
                .Switch = "-i"
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.ping_i
            End With

            '-v >>
            With .Item(7)
                .Index = 7
                .NameText = "TypeOfService"
                .Switch = "-v"
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.ping_v
            End With

            '-r
            With .Item(8)
                .Index = 8
                .NameText = "RecordRouteForCountHops"
                .Switch = "-r"
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.ping_r
            End With

            '-s
            With .Item(9)
                .Index = 9
                .NameText = "TimeStampForCountHops"
                .Switch = "-s"
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.ping_s
            End With

            '-j >>
            With .Item(10)
                .Index = 10
                .NameText = "LooseSourceRouteAlongHostList"
                .Switch = "-j"
                ' ExclusiveList holds the other member's switch followed by a hyphen: "-k-" here
                ' and "-j-" on element 11. If either Switch text changes, the string on the
                ' partner entry must change with it, or the two no longer name each other.
                .ExclusiveList = "-k-"
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.ping_j
            End With
            '-k

            With .Item(11)
                .Index = 11
                .NameText = "StrictSourceRouteAlongHostList"
                .Switch = "-k"
                ' This is the mirror of element 10's list, so the exclusion is stated from both
                ' sides.
                .ExclusiveList = "-j-"
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.ping_k
            End With

            '-w >>
            With .Item(12)
                .Index = 12
                .NameText = "ReplyWaitTimeout"
                .Switch = "-w"
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                ' -w stays in the third colour group with -j and -k, while -R, -S, -4 and -6 after
                ' it return to the first group.
                .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.ping_w
            End With


            '-R >>
            With .Item(13)
                .Index = 13
                .NameText = "TraceRoundTripPath"
                ' -R and -S differ from -r and -s only by case. Under Option Compare Text, which
                ' this file sets, string comparisons made in this module treat them as equal.
                .Switch = "-R"
                .InputControlType = Form1.InputControlTypeEnum.CheckBox
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.ping_roundtrip
            End With

            '-S >>
            With .Item(14)
                .Index = 14
                .NameText = "SourceAddress"
                .Switch = "-S"
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.ping_source
            End With


            '-4 >>
            With .Item(15)
                ' -4 and -6 are separate checkboxes here with no ExclusiveList between them,
                ' unlike the -j and -k pair.
                .Index = 15
                .NameText = "ForceIPv4"
                .Switch = "-4"
                .InputControlType = Form1.InputControlTypeEnum.CheckBox
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.ping_4
            End With

            '-6
            With .Item(16)
                .Index = 16
                .NameText = "ForceIPv6"
                .Switch = "-6"
                .InputControlType = Form1.InputControlTypeEnum.CheckBox
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.ping_6
            End With

            'targetname >>
            With .Item(0)

                ' The target is written last but fills slot 0. IsRequired marks it, and it is the
                ' only entry here without a Switch.
                .Index = 0
                .NameText = "TargetName"
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .PermanentBgColor = globalItemGroup_6_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.ping_targetname


            End With


            With .Item(17)
                ' Help sits in the highest slot, Count - 1 = 17. It is marked by IsHelpItem and
                ' ExecuteOnDBLClick rather than an input control.
                .Index = 17
                .NameText = "Help"
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = Form1.SyntaxIdentities.ping_h
            End With

        End With
    End Function

End Module
