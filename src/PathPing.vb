' Builds the option table for the PathPing command as one Form1.MyListviewItemsStruct, with one
' Item entry per argument. The function's own name serves as the result variable, so everything
' set inside the outer With block is what the caller receives, without an explicit Return. Element
' 0 is the required target name and has no Switch. Elements 1 to 12 are switches, and the last
' element is the help entry. Each entry carries a SyntaxID and a background colour that groups
' related options.
Option Compare Text
Option Strict Off

Module PathPing
    Public Function InitializePathPingData() As Form1.MyListviewItemsStruct
        With InitializePathPingData
            ' Count sets both the array size and the number of entries, so it must match the With
            ' blocks below. A larger value leaves trailing entries at their defaults, and a
            ' smaller one makes the highest .Item(n) access throw IndexOutOfRangeException.
            .Count = 14

            ' ReDim takes an upper bound, not a length, so Count - 1 gives Count elements. Here 14
            ' yields indices 0 through 13: the target, twelve switches and help.
            ReDim .Item(.Count - 1)

            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' Selection starts on element 0, the required target name, rather than on the first
            ' switch.
            .CurrentlySelectedItem = 0
            .ParentName = "PathPing"

            '-n >>
            With .Item(1)
                ' Every Index repeats its element's array position. Keep the two equal when
                ' inserting or reordering entries, or the stored Index will name a different slot
                ' than the one holding the entry.
                .Index = 1
                .NameText = "DoNotResolveAddressesToHostNames"
                .Switch = "-n"
                .InputControlType = Form1.InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.pathping_dnr
            End With

            '-h >>
            With .Item(2)
                .Index = 2
                .NameText = "MaximumHops"
                .Switch = "-h"
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.pathping_mh
            End With

            '-g >>
            With .Item(3)
                .Index = 3
                .NameText = "LooseSourceRouteAlongHostList"
                .Switch = "-g"
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.pathping_lsr
            End With


            '-p >>
            With .Item(4)
                .Index = 4
                .NameText = "PingWaitPeriod"
                ' This -p and the -P on element 10 differ only by case. This file sets Option
                ' Compare Text, under which string comparisons made in this module ignore case.
                .Switch = "-p"
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.pathping_wp
            End With


            '-q >>
            With .Item(5)
                .Index = 5
                .NameText = "NumberOfQueriesPerHop"
                .Switch = "-q"
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.pathping_q
            End With

            '-w >>
            With .Item(6)
                .Index = 6
                .NameText = "ReplyWaitTimeout"
                .Switch = "-w"
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.pathping_w
            End With

            '-i >>
            With .Item(7)
                .Index = 7
                .NameText = "SourceIPAddress"
                .Switch = "-i"
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.pathping_i
            End With


            With .Item(8)
                .Index = 8
                .NameText = "ForceIPv4"
                .Switch = "-4"
                .InputControlType = Form1.InputControlTypeEnum.CheckBox
                .QuoteIfSpace = True
                ' Elements 8 and 9 use the second colour group, which sets the IP-version
                ' checkboxes apart from elements 1 to 7.
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.pathping_4
            End With

            With .Item(9)
                .Index = 9
                .NameText = "ForceIPv6"
                .Switch = "-6"
                .InputControlType = Form1.InputControlTypeEnum.CheckBox
                .QuoteIfSpace = True
                .PermanentBgColor = globalItemGroup_2_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.pathping_6
            End With

            '-P >>
            With .Item(10)
                .Index = 10
                .NameText = "TestRSVPPathConnectivity"
                .Switch = "-P"
                .InputControlType = Form1.InputControlTypeEnum.CheckBox
                ' Elements 10 to 12 share the third colour group.
                .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.pathping_rsvp
            End With

            '-R >>
            With .Item(11)
                .Index = 11
                .NameText = "TestHopsForRSVPAwareness"
                .Switch = "-R"
                .InputControlType = Form1.InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.pathping_rsvpn
            End With

            '-T >>
            With .Item(12)
                .Index = 12
                .NameText = "TestHopsConnectivityWithL2PriorityTags"
                .Switch = "-T"
                .InputControlType = Form1.InputControlTypeEnum.CheckBox
                .PermanentBgColor = globalItemGroup_3_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.pathping_t
            End With



            'targetname >>
            With .Item(0)

                ' Element 0 is filled last, but assignment order does not matter because each With
                ' block writes only its own element. It is the only entry in this table with no
                ' Switch.
                .Index = 0
                .NameText = "TargetName"
                .InputControlType = Form1.InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                ' The target alone uses the sixth colour group.
                .PermanentBgColor = globalItemGroup_6_BackgroundColoR_
                .SyntaxID = Form1.SyntaxIdentities.pathping_targetname
            End With


            With .Item(13)
                .Index = 13
                .NameText = "Help"
                ' Help always takes the highest slot, Count - 1. IsHelpItem and ExecuteOnDBLClick
                ' mark it instead of an InputControlType, which is left at its default.
                .Switch = "/?"
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                .SyntaxID = Form1.SyntaxIdentities.pathping_h
            End With

        End With
    End Function

End Module
