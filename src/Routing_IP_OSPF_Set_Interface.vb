Option Compare Text
Friend Module Routing_IP_OSPF_Set_Interface

#Region "Netsh ROUTING IP OSPF Set Interface"

    ''' <summary>
    ''' Builds the list for interface settings: fifteen parameters plus help in sixteen slots (ReDim
    ''' .Item(15)). Index matches the slot on every entry, and SyntaxID runs from 7 to 22 in slot
    ''' order.
    ''' </summary>
    Public Function InitializeNetshRoutingIPOSPFSetInterfaceData() As Form1.MyListviewItemsStruct
        ' The struct and its Item array are created fresh on each call and filled in place, and
        ' the caller receives the filled struct by return.
        Dim MyListviewItems As New Form1.MyListviewItemsStruct
        With MyListviewItems
            ' Inserting a parameter mid-list means shifting the Index and slot of every later
            ' entry and raising both Count and the ReDim bound.
            .Count = 16
            ' ReDim with an upper bound of 15 allocates sixteen elements, numbered 0 to 15. Each
            ' Item(n) store below must stay inside that range, because Item(16) would throw
            ' IndexOutOfRangeException.
            ReDim .Item(15)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' The value -1 lies outside the slot range 0 to 15, so no entry is selected when the
            ' list is first returned.
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh routing IP OSPF Set Interface"
        End With


        ' Every entry follows the same pattern: all of its fields are set inside the With block,
        ' and only then is it stored into its slot. A field added to an entry belongs inside that
        ' block, before the store.
        Dim interfaceNameItem As New Form1.MyListviewItemStruct
        With interfaceNameItem
            .Index = 0
            .NameText = "InterfaceName"
            ' Each of the fifteen parameter Switch values ends in an equals sign. Only Help's "/?"
            ' does not.
            .Switch = "name="
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            ' Name and address are the only required entries. The remaining thirteen parameters
            ' may be left empty.
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 7
        End With
        MyListviewItems.Item(0) = interfaceNameItem

        Dim addrItem As New Form1.MyListviewItemStruct
        With addrItem
            .Index = 1
            .NameText = "Address"
            .Switch = "addr="
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With
        MyListviewItems.Item(1) = addrItem

        ' SubnetMask is the first entry that does not set IsRequired, so it keeps the struct's
        ' default for that field. The same holds for every later parameter in this list.
        Dim subNetMaskItem As New Form1.MyListviewItemStruct
        With subNetMaskItem
            .Index = 2
            .NameText = "SubnetMask"
            .Switch = "mask="
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 9
        End With
        MyListviewItems.Item(2) = subNetMaskItem

        Dim stateItem As New Form1.MyListviewItemStruct
        With stateItem
            .Index = 3
            .NameText = "State"
            .Switch = "state="
            .InputControlType = Form1.InputControlTypeEnum.ComboBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            ' State reuses the shared enable/disable list instead of defining its own choices.
            .ComboBoxItems = structures.enableDisableCombo_
            .SyntaxID = 10
        End With
        MyListviewItems.Item(3) = stateItem

        Dim areaItem As New Form1.MyListviewItemStruct
        With areaItem
            .Index = 4
            .NameText = "AreaID"
            .Switch = "areaid="
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 11
        End With
        MyListviewItems.Item(4) = areaItem

        Dim typeItem As New Form1.MyListviewItemStruct
        With typeItem
            .Index = 5
            .NameText = "Type"
            .Switch = "type="
            ' Type is a ComboBox like State, but it fills its own ComboBoxItems instead of taking
            ' the shared list.
            .InputControlType = Form1.InputControlTypeEnum.ComboBox
            .QuoteIfSpace = True
            ' Three entries, so the upper bound is 2. Each label maps to the short keyword written
            ' after type=. For example, "Point to point" gives type=p2p.
            .ComboBoxItems.Count = 3
            ' ReDim without Preserve replaces whatever array ComboBoxItems.Item held. The three
            ' choices must therefore be written after this line, or they would be discarded.
            ReDim .ComboBoxItems.Item(2)
            .ComboBoxItems.Item(0).NameText = "Non-broadcast multiple access (NBMA)"
            ' The Switch values of the choices have no equals sign, unlike the parameter Switch
            ' "type=" they belong to.
            .ComboBoxItems.Item(0).Switch = "nbma"
            .ComboBoxItems.Item(1).NameText = "Point to point"
            .ComboBoxItems.Item(1).Switch = "p2p"
            .ComboBoxItems.Item(2).NameText = "Broadcast"
            .ComboBoxItems.Item(2).Switch = "broadcast"
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 12
        End With
        MyListviewItems.Item(5) = typeItem

        Dim priorityItem As New Form1.MyListviewItemStruct
        With priorityItem
            ' Switch cannot be derived from NameText. Priority uses "prio=", TransitDelay uses
            ' "transdelay=" and RetransInterval uses "retrans=", so each keyword has to be set by
            ' hand.
            .Index = 6
            .NameText = "Priority"
            .Switch = "prio="
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 13
        End With
        MyListviewItems.Item(6) = priorityItem

        Dim transitDelayItem As New Form1.MyListviewItemStruct
        With transitDelayItem
            .Index = 7
            .NameText = "TransitDelay"
            ' The timing and size fields from here on are plain text boxes. Nothing in this list
            ' limits them to numbers or to a range, so the typed text is used as entered.
            .Switch = "transdelay="
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 14
        End With
        MyListviewItems.Item(7) = transitDelayItem

        Dim retransmitIntervalItem As New Form1.MyListviewItemStruct
        With retransmitIntervalItem
            .Index = 8
            .NameText = "RetransInterval"
            .Switch = "retrans="
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 15
        End With
        MyListviewItems.Item(8) = retransmitIntervalItem

        Dim helloIntervalItem As New Form1.MyListviewItemStruct
        With helloIntervalItem
            .Index = 9
            .NameText = "HelloInterval"
            .Switch = "hello="
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 16
        End With
        MyListviewItems.Item(9) = helloIntervalItem

        ' Hello, dead and poll intervals are three separate TextBox entries with consecutive
        ' SyntaxIDs 16, 17 and 18. Nothing here ties their values to one another.
        Dim deadIntervalItem As New Form1.MyListviewItemStruct
        With deadIntervalItem
            .Index = 10
            .NameText = "DeadInterval"
            .Switch = "dead="
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 17
        End With
        MyListviewItems.Item(10) = deadIntervalItem

        Dim pollIntervalItem As New Form1.MyListviewItemStruct
        With pollIntervalItem
            .Index = 11
            .NameText = "PollInterval"
            .Switch = "poll="
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 18
        End With
        MyListviewItems.Item(11) = pollIntervalItem

        Dim metricItem As New Form1.MyListviewItemStruct
        With metricItem
            .Index = 12
            .NameText = "Metric"
            .Switch = "metric="
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 19
        End With
        MyListviewItems.Item(12) = metricItem

        Dim PasswordItem As New Form1.MyListviewItemStruct
        With PasswordItem
            .Index = 13
            .NameText = "Password"
            .Switch = "password="
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            ' With QuoteIfSpace set, a password that contains a space is quoted, so it stays a
            ' single argument.
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 20
        End With
        MyListviewItems.Item(13) = PasswordItem

        ' In this list SyntaxID is always Index plus 7. For example, MTUSize has Index 14 and
        ' SyntaxID 14 + 7 = 21, and Help has 15 + 7 = 22. A new entry should keep that step.
        Dim mtuItem As New Form1.MyListviewItemStruct
        With mtuItem
            .Index = 14
            .NameText = "MTUSize"
            .Switch = "mtu="
            .InputControlType = Form1.InputControlTypeEnum.TextBox
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 21
        End With
        MyListviewItems.Item(14) = mtuItem

        ' Help takes the last slot and the highest SyntaxID. It runs on double-click and has no
        ' input control.
        Dim helpItem As New Form1.MyListviewItemStruct
        ' Help sets no InputControlType, QuoteIfSpace, ConcatenateTextValueToPrevText or
        ' IsRequired, so those keep their defaults. It uses globalHelpItemBackgroundColor_ instead
        ' of the group color shared by all fifteen parameters.
        With helpItem
            .Index = 15
            .NameText = "Help"
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            .PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .IsHelpItem = True
            .SyntaxID = 22
        End With
        MyListviewItems.Item(15) = helpItem

        ' The returned struct holds Count 16, all sixteen slots filled, and the list settings made
        ' at the top.
        Return MyListviewItems
    End Function

#End Region

End Module
