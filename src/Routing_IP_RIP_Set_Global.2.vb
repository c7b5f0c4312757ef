''' <summary>
''' Fills and returns one MyListviewItemsStruct that sets out the Set Global options as fifteen list
''' entries, one per array slot. Each entry pairs a display name with the Switch text it adds, an
''' input kind, a group colour and a SyntaxID. Value entries carry a Switch ending in "=" and take
''' free text (input type 1), a fixed choice list (input type 4) or input type 2. The three tracing
''' entries and Help carry a bare keyword and are marked ExecuteOnDBLClick. Only the shared colour
''' globals come from outside, and every other field is set from literals, so each call builds a new
''' structure with the same content.
''' </summary>
Module Routing_IP_RIP_Set_Global
    ''' <summary>
    ''' Builds the fifteen entries of Set Global. Each Index equals its array slot and SyntaxIDs run
    ''' 7 to 21 in slot order, so adding or moving an entry means renumbering both and changing
    ''' Count with the array bound.
    ''' </summary>
    Public Function InitializeNetshRoutingIPRIPSetGlobalData() As Form1.MyListviewItemsStruct
        ' Every value below is written into this one structure inside the With block. Each entry
        ' is built in its own local and then stored into its slot of .Item, and this structure is
        ' the only thing returned.
        Dim temp As New Form1.MyListviewItemsStruct

        With temp
            ' Count 15 must match the array bound 14 on the next line.
            .Count = 15
            .Item = New Form1.MyListviewItemStruct(14) {}
            ' The two list-level flags get fixed values here, and no later line in this function
            ' changes them. The Set Interface list sets them the same way.
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' -1 lies outside slots 0 to 14, so it names no entry at the start.
            .CurrentlySelectedItem = -1
            ' ParentName has the same "Netsh routing IP RIP Set ..." form as the Set Interface
            ' list, so keep the two consistent if either one changes.
            .ParentName = "Netsh routing IP RIP Set Global"

            Dim temp1 As Form1.MyListviewItemStruct
            ' New gives every field its default value, so fields this entry never sets, such as
            ' ExecuteOnDBLClick and IsHelpItem, keep those defaults.
            temp1 = New Form1.MyListviewItemStruct
            temp1.Index = 0
            temp1.NameText = "GarbageCollectionInterval"
            temp1.Switch = "garbagecollinterval="
            ' Input type 1 goes with entries that fill no ComboBoxItems, so the value is free text
            ' rather than a pick from a list.
            temp1.InputControlType = 1
            temp1.QuoteIfSpace = True
            ' This is the only entry marked required in this list.
            temp1.IsRequired = True
            ' The switch ends in "=", so the typed value is joined straight onto it, for example
            ' garbagecollinterval=120.
            temp1.ConcatenateTextValueToPrevText = True
            temp1.PermanentBgColor = globalItemGroup_1_BackgroundColor
            temp1.SyntaxID = 7
            .Item(0) = temp1

            Dim temp2 As Form1.MyListviewItemStruct
            temp2 = New Form1.MyListviewItemStruct
            temp2.Index = 1
            temp2.NameText = "LoggingLevel"
            temp2.Switch = "loglevel="
            ' In this list, input type 4 is used only on entries that also fill ComboBoxItems:
            ' LoggingLevel, PeerFilterMode, SAFlag and UpdateLogFileMode.
            temp2.InputControlType = 4
            temp2.QuoteIfSpace = True
            ' Count 6 matches the choice array bound 5. Each choice pairs a display label with the
            ' keyword placed after "loglevel=".
            temp2.ComboBoxItems.Count = 6
            temp2.ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(5) {}
            temp2.ComboBoxItems.Item(0).NameText = "None"
            temp2.ComboBoxItems.Item(0).Switch = "none"
            temp2.ComboBoxItems.Item(1).NameText = "Alert"
            temp2.ComboBoxItems.Item(1).Switch = "alert"
            temp2.ComboBoxItems.Item(2).NameText = "Critical"
            temp2.ComboBoxItems.Item(2).Switch = "critical"
            temp2.ComboBoxItems.Item(3).NameText = "Error"
            temp2.ComboBoxItems.Item(3).Switch = "error"
            temp2.ComboBoxItems.Item(4).NameText = "Warning"
            temp2.ComboBoxItems.Item(4).Switch = "warning"
            temp2.ComboBoxItems.Item(5).NameText = "Informational"
            temp2.ComboBoxItems.Item(5).Switch = "informational"
            ' Picking Warning, for example, gives the keyword warning, and with concatenation on
            ' it follows the switch directly as loglevel=warning.
            temp2.ConcatenateTextValueToPrevText = True
            temp2.PermanentBgColor = globalItemGroup_1_BackgroundColor
            temp2.SyntaxID = 8
            .Item(1) = temp2

            Dim temp3 As Form1.MyListviewItemStruct
            temp3 = New Form1.MyListviewItemStruct
            temp3.Index = 2
            temp3.NameText = "PeerFilterHostList"
            ' The host list is typed as one free-text value, so the separator between hosts is
            ' whatever the user enters, and nothing here splits or checks it.
            temp3.Switch = "pfhostlist="
            temp3.InputControlType = 1
            temp3.QuoteIfSpace = True
            temp3.ConcatenateTextValueToPrevText = True
            ' Group 2 gives the three peer-filter settings the same colour.
            temp3.PermanentBgColor = globalItemGroup_2_BackgroundColor
            temp3.SyntaxID = 9
            .Item(2) = temp3

            Dim temp4 As Form1.MyListviewItemStruct
            temp4 = New Form1.MyListviewItemStruct
            temp4.Index = 3
            temp4.NameText = "PeerFilterMode"
            temp4.Switch = "pfmode="
            temp4.InputControlType = 4
            temp4.QuoteIfSpace = True
            ' Two choices, so Count 2 with array bound 1. The labels spell out both meanings, but
            ' the keywords are only include and exclude, for example pfmode=exclude.
            temp4.ComboBoxItems.Count = 2
            temp4.ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
            temp4.ComboBoxItems.Item(0).NameText = "Include or Allow"
            temp4.ComboBoxItems.Item(0).Switch = "include"
            temp4.ComboBoxItems.Item(1).NameText = "Exclude or Deny"
            temp4.ComboBoxItems.Item(1).Switch = "exclude"
            temp4.ConcatenateTextValueToPrevText = True
            temp4.PermanentBgColor = globalItemGroup_2_BackgroundColor
            temp4.SyntaxID = 10
            .Item(3) = temp4

            Dim temp5 As Form1.MyListviewItemStruct
            temp5 = New Form1.MyListviewItemStruct
            temp5.Index = 4
            temp5.NameText = "PeerFilterNeighborList"
            ' This entry has the same shape as the host list two slots earlier: a free-text value,
            ' the group 2 colour, and a SyntaxID one higher than the mode entry before it.
            temp5.Switch = "pfneighborlist="
            temp5.InputControlType = 1
            temp5.QuoteIfSpace = True
            temp5.ConcatenateTextValueToPrevText = True
            temp5.PermanentBgColor = globalItemGroup_2_BackgroundColor
            temp5.SyntaxID = 11
            .Item(4) = temp5

            Dim temp6 As Form1.MyListviewItemStruct
            temp6 = New Form1.MyListviewItemStruct
            temp6.Index = 5
            temp6.NameText = "SAFlag"
            temp6.Switch = "saflag="
            temp6.InputControlType = 4
            temp6.QuoteIfSpace = True
            ' Count 5 with bound 4 covers two single flags and three comma-joined combinations, so
            ' adding a combination means raising both numbers together.
            temp6.ComboBoxItems.Count = 5
            temp6.ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(4) {}
            temp6.ComboBoxItems.Item(0).NameText = "Acceptable Router"
            temp6.ComboBoxItems.Item(0).Switch = "acceptrouter"
            temp6.ComboBoxItems.Item(1).NameText = "Known Router"
            temp6.ComboBoxItems.Item(1).Switch = "knownrouter"
            temp6.ComboBoxItems.Item(2).NameText = "Known Router and Acceptable Route"
            ' Combined choices go out as one comma-joined value with no spaces, for example
            ' saflag=knownrouter,acceptroute.
            temp6.ComboBoxItems.Item(2).Switch = "knownrouter,acceptroute"
            temp6.ComboBoxItems.Item(3).NameText = "Known Router and Acceptable Neighbor"
            temp6.ComboBoxItems.Item(3).Switch = "knownrouter,acceptneighbor"
            temp6.ComboBoxItems.Item(4).NameText = "Known Router, Acceptable Neighbor and Publish Route"
            temp6.ComboBoxItems.Item(4).Switch = "knownrouter,acceptneighbor,publishroute"
            temp6.ConcatenateTextValueToPrevText = True
            ' Group 3 covers SAFlag and the two security-challenge entries in slots 6 and 7.
            temp6.PermanentBgColor = globalItemGroup_3_BackgroundColor
            temp6.SyntaxID = 12
            .Item(5) = temp6

            Dim temp7 As Form1.MyListviewItemStruct
            temp7 = New Form1.MyListviewItemStruct
            temp7.Index = 6
            temp7.NameText = "SecurityLevelDisableChallenge"
            ' These two switches end in "..." rather than "=" and use input type 2, which no other
            ' entry in this list uses.
            temp7.Switch = "securitydisablechallenge..."
            temp7.InputControlType = 2
            temp7.QuoteIfSpace = True
            temp7.ConcatenateTextValueToPrevText = True
            temp7.PermanentBgColor = globalItemGroup_3_BackgroundColor
            temp7.SyntaxID = 13
            .Item(6) = temp7

            Dim temp8 As Form1.MyListviewItemStruct
            temp8 = New Form1.MyListviewItemStruct
            temp8.Index = 7
            temp8.NameText = "SecurityLevelEnableChallenge"
            ' This entry matches the disable entry above in every field except Index, NameText,
            ' Switch and SyntaxID, so a change to input type, quoting or colour usually belongs on
            ' both.
            temp8.Switch = "securityenablechallenge..."
            temp8.InputControlType = 2
            temp8.QuoteIfSpace = True
            temp8.ConcatenateTextValueToPrevText = True
            temp8.PermanentBgColor = globalItemGroup_3_BackgroundColor
            temp8.SyntaxID = 14
            .Item(7) = temp8

            ' From here the tracing entries use the locals m1 to m3, so the later locals temp9 to
            ' temp11 no longer match slot numbers. For example, temp9 fills slot 11.
            Dim m1 As Form1.MyListviewItemStruct
            m1 = New Form1.MyListviewItemStruct
            m1.Index = 8
            m1.NameText = "TracingFileAndConsole"
            ' The three tracing switches take no value. They set no input type and no
            ' concatenation, run on double-click, and are the only entries in group 4.
            m1.Switch = "traceall"
            ' ExecuteOnDBLClick is the only behaviour flag set on these entries, and QuoteIfSpace
            ' is also left at its default.
            m1.ExecuteOnDBLClick = True
            m1.PermanentBgColor = globalItemGroup_4_BackgroundColor
            m1.SyntaxID = 15
            .Item(8) = m1

            Dim m2 As Form1.MyListviewItemStruct
            m2 = New Form1.MyListviewItemStruct
            m2.Index = 9
            m2.NameText = "TracingConsoleOnly"
            ' This entry differs from traceall only in Index, NameText, Switch and SyntaxID.
            m2.Switch = "traceconsole"
            m2.ExecuteOnDBLClick = True
            m2.PermanentBgColor = globalItemGroup_4_BackgroundColor
            m2.SyntaxID = 16
            .Item(9) = m2

            Dim m3 As Form1.MyListviewItemStruct
            m3 = New Form1.MyListviewItemStruct
            m3.Index = 10
            m3.NameText = "TracingOff"
            ' This entry differs from the other two tracing entries only in Index, NameText,
            ' Switch and SyntaxID. SyntaxID 17 ends the run 15 to 17 that covers slots 8 to 10.
            m3.Switch = "traceoff"
            m3.ExecuteOnDBLClick = True
            m3.PermanentBgColor = globalItemGroup_4_BackgroundColor
            m3.SyntaxID = 17
            .Item(10) = m3

            Dim temp9 As Form1.MyListviewItemStruct
            temp9 = New Form1.MyListviewItemStruct
            temp9.Index = 11
            temp9.NameText = "UpdateLogFileMode"
            temp9.Switch = "logfilemode="
            temp9.InputControlType = 4
            temp9.QuoteIfSpace = True
            ' Two choices, so Count 2 with bound 1. Picking Append gives logfilemode=append.
            temp9.ComboBoxItems.Count = 2
            temp9.ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
            temp9.ComboBoxItems.Item(0).NameText = "Cyclic"
            temp9.ComboBoxItems.Item(0).Switch = "cyclic"
            temp9.ComboBoxItems.Item(1).NameText = "Append"
            temp9.ComboBoxItems.Item(1).Switch = "append"
            temp9.ConcatenateTextValueToPrevText = True
            ' Group 5 covers the log-file mode and the trace-file location and size.
            temp9.PermanentBgColor = globalItemGroup_5_BackgroundColor
            temp9.SyntaxID = 18
            .Item(11) = temp9

            Dim temp10 As Form1.MyListviewItemStruct
            temp10 = New Form1.MyListviewItemStruct
            temp10.Index = 12
            temp10.NameText = "TracingFileLocation"
            ' The location is free text, and QuoteIfSpace is the only setting on this entry that
            ' deals with values containing spaces.
            temp10.Switch = "tracefilelocation="
            temp10.InputControlType = 1
            temp10.QuoteIfSpace = True
            temp10.ConcatenateTextValueToPrevText = True
            temp10.PermanentBgColor = globalItemGroup_5_BackgroundColor
            temp10.SyntaxID = 19
            .Item(12) = temp10

            Dim temp11 As Form1.MyListviewItemStruct
            temp11 = New Form1.MyListviewItemStruct
            temp11.Index = 13
            temp11.NameText = "TracingFileMaxSize"
            ' As with the other type 1 entries, nothing here limits the size to digits or to a
            ' range, so whatever is typed follows tracefilemaxsize= as it stands.
            temp11.Switch = "tracefilemaxsize="
            temp11.InputControlType = 1
            temp11.QuoteIfSpace = True
            temp11.ConcatenateTextValueToPrevText = True
            temp11.PermanentBgColor = globalItemGroup_5_BackgroundColor
            temp11.SyntaxID = 20
            .Item(13) = temp11

            ' Help stays in the last slot. It has its own colour and SyntaxID 21, which follows
            ' the last option's 20.
            Dim help As Form1.MyListviewItemStruct
            help = New Form1.MyListviewItemStruct
            help.Index = 14
            help.NameText = "Help"
            help.Switch = "/?"
            ' Help shares ExecuteOnDBLClick with the tracing entries, but it is the only entry
            ' with IsHelpItem set and the only one using globalHelpItemBackgroundColor.
            help.ExecuteOnDBLClick = True
            help.PermanentBgColor = globalHelpItemBackgroundColor
            help.IsHelpItem = True
            help.SyntaxID = 21
            .Item(14) = help

        End With

        ' At return, Count 15, array bound 14 and the Index values 0 to 14 agree across all
        ' fifteen slots.
        Return temp
    End Function
End Module
