Option Compare Text

''' <summary>
''' Holds one builder for the Set Interface options, laid out in colour groups: group 1 for name,
''' metric and update mode; group 2 for announce and accept; group 3 for the intervals; group 4 for
''' authorization mode, tag and unicast; group 5 for the two filter modes; group 6 for the password;
''' then Help.
''' </summary>
Module Routing_IP_RIP_Set_Interface
    ''' <summary>
    ''' Builds the fifteen entries of Set Interface. Index equals the slot and SyntaxIDs run 7 to 21
    ''' in slot order, so adding or moving an entry means renumbering both and changing Count with
    ''' the array bound.
    ''' </summary>
    Public Function InitializeNetshRoutingIPRIPSetInterfaceData() As Form1.MyListviewItemsStruct
        ' Each entry below is built in its own local and then stored into its slot of .Item inside
        ' the With block. This one structure is the only thing returned.
        Dim temp As New Form1.MyListviewItemsStruct

        With temp
            ' Count 15 must match the array bound 14 on the next line.
            .Count = 15
            .Item = New Form1.MyListviewItemStruct(14) {}
            .ExtractDataOfSelectedItemOnly = False
            ' These two list-level flags take the same fixed values as in the Set Global list, and
            ' no later line in this function changes them.
            .IsEndOfBranch = True
            ' -1 lies outside slots 0 to 14, so it names no entry at the start.
            .CurrentlySelectedItem = -1
            ' ParentName has the same "Netsh routing IP RIP Set ..." form as the Set Global list.
            .ParentName = "Netsh routing IP RIP Set Interface"


            Dim temp1 As Form1.MyListviewItemStruct
            ' The locals temp1 to temp14 follow slot order, each one number above its Index, so
            ' temp14 fills slot 13.
            temp1 = New Form1.MyListviewItemStruct
            temp1.Index = 0
            temp1.NameText = "InterfaceName"
            ' Windows interface names often contain spaces, which makes QuoteIfSpace matter most
            ' on this entry.
            temp1.Switch = "name="
            temp1.InputControlType = 1
            ' QuoteIfSpace and concatenation are set together on every value entry in this list,
            ' and only Help leaves both off.
            temp1.QuoteIfSpace = True
            ' The interface name is the only entry marked required here.
            temp1.IsRequired = True
            ' With concatenation on, a typed name follows the switch directly, for example
            ' name=LAN 2. That is the kind of value QuoteIfSpace is set for.
            temp1.ConcatenateTextValueToPrevText = True
            ' Colours in this list come from the globals ending in ColoR_, and Help's colour comes
            ' from globalHelpItemBackgroundColor_. To change a group colour for this list, change
            ' those names.
            temp1.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            temp1.SyntaxID = 7
            .Item(0) = temp1

            Dim temp2 As Form1.MyListviewItemStruct
            temp2 = New Form1.MyListviewItemStruct
            temp2.Index = 1
            temp2.NameText = "Metric"
            temp2.Switch = "metric="
            ' Metric is free text, and nothing in this list limits it to a number.
            temp2.InputControlType = 1
            temp2.QuoteIfSpace = True
            ' A typed 2, for example, gives metric=2.
            temp2.ConcatenateTextValueToPrevText = True
            temp2.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            temp2.SyntaxID = 8
            .Item(1) = temp2

            Dim temp3 As Form1.MyListviewItemStruct
            temp3 = New Form1.MyListviewItemStruct
            temp3.Index = 2
            temp3.NameText = "UpdateMode"
            temp3.Switch = "updatemode="
            ' In this list, input type 4 is set only on entries that also fill ComboBoxItems:
            ' UpdateMode, Announce, Accept, AuthorizationMode, Unicast and both filter modes.
            temp3.InputControlType = 4
            temp3.QuoteIfSpace = True
            temp3.ComboBoxItems.Count = 2
            ' Two choices, so Count 2 with array bound 1.
            temp3.ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
            temp3.ComboBoxItems.Item(0).NameText = "On Demand"
            ' Labels are only for display. The Switch beside each is the keyword placed after
            ' "updatemode=", for example demand for On Demand.
            temp3.ComboBoxItems.Item(0).Switch = "demand"
            temp3.ComboBoxItems.Item(1).NameText = "Periodic"
            temp3.ComboBoxItems.Item(1).Switch = "periodic"
            ' Picking Periodic gives updatemode=periodic.
            temp3.ConcatenateTextValueToPrevText = True
            temp3.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            temp3.SyntaxID = 9
            .Item(2) = temp3

            Dim temp4 As Form1.MyListviewItemStruct
            temp4 = New Form1.MyListviewItemStruct
            temp4.Index = 3
            temp4.NameText = "Announce"
            temp4.Switch = "announce="
            temp4.InputControlType = 4
            temp4.QuoteIfSpace = True
            temp4.ComboBoxItems.Count = 4
            ' Announce and Accept offer the same four choices in the same order, so keep the two
            ' lists in step when editing either.
            temp4.ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(3) {}
            temp4.ComboBoxItems.Item(0).NameText = "None"
            temp4.ComboBoxItems.Item(0).Switch = "none"
            temp4.ComboBoxItems.Item(1).NameText = "RIPv1"
            temp4.ComboBoxItems.Item(1).Switch = "rip1"
            temp4.ComboBoxItems.Item(2).NameText = "RIPv1Compatible"
            ' Label and keyword differ here: the RIPv1Compatible choice sends rip1compat, not its
            ' label.
            temp4.ComboBoxItems.Item(2).Switch = "rip1compat"
            temp4.ComboBoxItems.Item(3).NameText = "RIPv2"
            temp4.ComboBoxItems.Item(3).Switch = "rip2"
            temp4.ConcatenateTextValueToPrevText = True
            temp4.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            temp4.SyntaxID = 10
            .Item(3) = temp4

            Dim temp5 As Form1.MyListviewItemStruct
            temp5 = New Form1.MyListviewItemStruct
            temp5.Index = 4
            temp5.NameText = "Accept"
            ' Accept uses the same choice list as Announce, so picking RIPv2 gives accept=rip2.
            temp5.Switch = "accept="
            temp5.InputControlType = 4
            temp5.QuoteIfSpace = True
            temp5.ComboBoxItems.Count = 4
            temp5.ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(3) {}
            temp5.ComboBoxItems.Item(0).NameText = "None"
            temp5.ComboBoxItems.Item(0).Switch = "none"
            temp5.ComboBoxItems.Item(1).NameText = "RIPv1"
            temp5.ComboBoxItems.Item(1).Switch = "rip1"
            temp5.ComboBoxItems.Item(2).NameText = "RIPv1Compatible"
            temp5.ComboBoxItems.Item(2).Switch = "rip1compat"
            temp5.ComboBoxItems.Item(3).NameText = "RIPv2"
            temp5.ComboBoxItems.Item(3).Switch = "rip2"
            temp5.ConcatenateTextValueToPrevText = True
            ' Announce and Accept are the only group 2 entries, in slots 3 and 4.
            temp5.PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            temp5.SyntaxID = 11
            .Item(4) = temp5

            Dim temp6 As Form1.MyListviewItemStruct
            temp6 = New Form1.MyListviewItemStruct
            temp6.Index = 5
            temp6.NameText = "ExpireInterval"
            temp6.Switch = "expire="
            ' Input type 1 with no ComboBoxItems means the interval is typed. A typed 180, for
            ' example, becomes expire=180, and nothing here checks that it is a number.
            temp6.InputControlType = 1
            temp6.QuoteIfSpace = True
            temp6.ConcatenateTextValueToPrevText = True
            ' Group 3 gathers the three interval settings: expire, remove and update.
            temp6.PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            temp6.SyntaxID = 12
            .Item(5) = temp6

            Dim temp7 As Form1.MyListviewItemStruct
            temp7 = New Form1.MyListviewItemStruct
            temp7.Index = 6
            temp7.NameText = "RemoveInterval"
            ' This entry has the same settings as ExpireInterval apart from Index, NameText,
            ' Switch and SyntaxID.
            temp7.Switch = "remove="
            temp7.InputControlType = 1
            temp7.QuoteIfSpace = True
            temp7.ConcatenateTextValueToPrevText = True
            temp7.PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            temp7.SyntaxID = 13
            .Item(6) = temp7

            Dim temp8 As Form1.MyListviewItemStruct
            temp8 = New Form1.MyListviewItemStruct
            temp8.Index = 7
            temp8.NameText = "UpdateInterval"
            ' This entry also matches ExpireInterval apart from Index, NameText, Switch and
            ' SyntaxID. SyntaxID 14 ends the interval group.
            temp8.Switch = "update="
            temp8.InputControlType = 1
            temp8.QuoteIfSpace = True
            temp8.ConcatenateTextValueToPrevText = True
            temp8.PermanentBgColor = globalItemGroup_3_BackgroundColoR_
            temp8.SyntaxID = 14
            .Item(7) = temp8

            Dim temp9 As Form1.MyListviewItemStruct
            temp9 = New Form1.MyListviewItemStruct
            temp9.Index = 8
            temp9.NameText = "AuthorizationMode"
            temp9.Switch = "authmode="
            temp9.InputControlType = 4
            temp9.QuoteIfSpace = True
            temp9.ComboBoxItems.Count = 2
            ' Two choices, so Count 2 with bound 1.
            temp9.ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(1) {}
            temp9.ComboBoxItems.Item(0).NameText = "No Authorization"
            ' Choosing No Authorization sends authmode=authnone. The keyword keeps an auth prefix
            ' that the label leaves out.
            temp9.ComboBoxItems.Item(0).Switch = "authnone"
            temp9.ComboBoxItems.Item(1).NameText = "Password Authorization"
            ' The password itself is entered through the separate Password entry in slot 13.
            temp9.ComboBoxItems.Item(1).Switch = "authsimplepassword"
            temp9.ConcatenateTextValueToPrevText = True
            temp9.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
            temp9.SyntaxID = 15
            .Item(8) = temp9

            Dim temp10 As Form1.MyListviewItemStruct
            temp10 = New Form1.MyListviewItemStruct
            temp10.Index = 9
            temp10.NameText = "Tag"
            ' The tag is free text after tag=, with no choice list or range check on this entry.
            temp10.Switch = "tag="
            temp10.InputControlType = 1
            temp10.QuoteIfSpace = True
            temp10.ConcatenateTextValueToPrevText = True
            temp10.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
            temp10.SyntaxID = 16
            .Item(9) = temp10

            Dim temp11 As Form1.MyListviewItemStruct
            temp11 = New Form1.MyListviewItemStruct
            temp11.Index = 10
            temp11.NameText = "Unicast"
            temp11.Switch = "unicast="
            temp11.InputControlType = 4
            temp11.QuoteIfSpace = True
            ' Choosing Only use Unicast Mode, for example, gives unicast=only.
            temp11.ComboBoxItems.Count = 3
            ' Three choices, so Count 3 with array bound 2.
            temp11.ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(2) {}
            temp11.ComboBoxItems.Item(0).NameText = "Also use Unicast Mode"
            temp11.ComboBoxItems.Item(0).Switch = "also"
            temp11.ComboBoxItems.Item(1).NameText = "Only use Unicast Mode"
            temp11.ComboBoxItems.Item(1).Switch = "only"
            temp11.ComboBoxItems.Item(2).NameText = "Disable Unicast Mode"
            ' The third choice sends disable, the same keyword the two filter-mode lists use for
            ' their last choice.
            temp11.ComboBoxItems.Item(2).Switch = "disable"
            temp11.ConcatenateTextValueToPrevText = True
            temp11.PermanentBgColor = globalItemGroup_4_BackgroundColoR_
            ' SyntaxID 17 ends group 4, and group 5 starts at 18 with the filter modes.
            temp11.SyntaxID = 17
            .Item(10) = temp11

            Dim temp12 As Form1.MyListviewItemStruct
            temp12 = New Form1.MyListviewItemStruct
            temp12.Index = 11
            temp12.NameText = "AcceptFiltMode"
            ' Choosing Exclude gives accfiltmode=exclude.
            temp12.Switch = "accfiltmode="
            temp12.InputControlType = 4
            temp12.QuoteIfSpace = True
            temp12.ComboBoxItems.Count = 3
            ' AcceptFiltMode and AnnounceFiltMode share this include, exclude and disable list and
            ' both use group 5.
            temp12.ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(2) {}
            temp12.ComboBoxItems.Item(0).NameText = "Include"
            temp12.ComboBoxItems.Item(0).Switch = "include"
            temp12.ComboBoxItems.Item(1).NameText = "Exclude"
            temp12.ComboBoxItems.Item(1).Switch = "exclude"
            temp12.ComboBoxItems.Item(2).NameText = "Disable"
            temp12.ComboBoxItems.Item(2).Switch = "disable"
            temp12.ConcatenateTextValueToPrevText = True
            temp12.PermanentBgColor = globalItemGroup_5_BackgroundColoR_
            temp12.SyntaxID = 18
            .Item(11) = temp12

            Dim temp13 As Form1.MyListviewItemStruct
            temp13 = New Form1.MyListviewItemStruct
            temp13.Index = 12
            temp13.NameText = "AnnounceFiltMode"
            ' Only the switch, NameText, Index and SyntaxID differ from AcceptFiltMode. Choosing
            ' Disable gives annfiltmode=disable.
            temp13.Switch = "annfiltmode="
            temp13.InputControlType = 4
            temp13.QuoteIfSpace = True
            temp13.ComboBoxItems.Count = 3
            temp13.ComboBoxItems.Item = New Form1.MyComboBoxItemStruct(2) {}
            temp13.ComboBoxItems.Item(0).NameText = "Include"
            temp13.ComboBoxItems.Item(0).Switch = "include"
            temp13.ComboBoxItems.Item(1).NameText = "Exclude"
            temp13.ComboBoxItems.Item(1).Switch = "exclude"
            temp13.ComboBoxItems.Item(2).NameText = "Disable"
            temp13.ComboBoxItems.Item(2).Switch = "disable"
            temp13.ConcatenateTextValueToPrevText = True
            ' Group 5 ends here at SyntaxID 19, and only Password and Help follow.
            temp13.PermanentBgColor = globalItemGroup_5_BackgroundColoR_
            temp13.SyntaxID = 19
            .Item(12) = temp13

            Dim temp14 As Form1.MyListviewItemStruct
            temp14 = New Form1.MyListviewItemStruct
            temp14.Index = 13
            temp14.NameText = "Password"
            ' The Password entry and the Password Authorization choice in slot 8 are separate, and
            ' nothing in this list links them. Only InterfaceName is marked required.
            temp14.Switch = "password="
            temp14.InputControlType = 1
            temp14.QuoteIfSpace = True
            temp14.ConcatenateTextValueToPrevText = True
            ' Password is alone in group 6 and uses input type 1 like the other free-text entries.
            temp14.PermanentBgColor = globalItemGroup_6_BackgroundColoR_
            temp14.SyntaxID = 20
            .Item(13) = temp14

            ' Help stays last with SyntaxID 21, after Password's 20. It has its own colour and
            ' takes no value.
            Dim help As Form1.MyListviewItemStruct
            help = New Form1.MyListviewItemStruct
            help.Index = 14
            help.NameText = "Help"
            help.Switch = "/?"
            ' Help sets no input type, quoting or concatenation. It is the only entry in this list
            ' with ExecuteOnDBLClick or IsHelpItem set.
            help.ExecuteOnDBLClick = True
            help.PermanentBgColor = globalHelpItemBackgroundColor_
            help.IsHelpItem = True
            help.SyntaxID = 21
            .Item(14) = help

        End With

        ' At return, Count 15, array bound 14 and the Index values 0 to 14 agree across all
        ' fifteen slots.
        Return temp
    End Function


End Module
