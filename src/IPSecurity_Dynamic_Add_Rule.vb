' Fills the leaf list for Netsh IPSecurity Dynamic Add Rule in NetCommandsVirtualListviewTree_
' with seventeen parameter entries followed by a help entry. Each entry is built in a local
' MyListviewItemStruct inside a With block. It is then written into the slot equal to its Index,
' so slot and Index agree from 0 to 17. Source address, destination address and MMPolicy are the
' required parameters; the rest are optional text fields or fixed-choice lists. The Dynamic Add
' initializer calls this function right after it fills its slot 2 with the Rule entry, and the
' ReDim here rebuilds this list from scratch on each call.
Option Compare Text

Module IPSecurity_Dynamic_Add_Rule

#Region "Netsh -> IPSecurity -> Dynamic -> Add Rule"
    Function InitializeNetshIPSecurityDynamicAddRuleData() As Form1.MyListviewItemsStruct

        ' This path ends at slot 2 of the Dynamic Add list, which IPSecurity_Dynamic_Add fills
        ' with the Rule entry. If the tree layout above changes, every index here and in each
        ' assignment below must change with it.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems
            .Count = 18
            ' Count 18 must equal the ReDim upper bound 17 plus one. Adding a parameter means
            ' raising both numbers and giving the new entry a free slot, moving the help entry if
            ' needed.
            ReDim .Item(17)
            ' This flag is False here, while the parent Add list sets it True. IsEndOfBranch is
            ' set only on this level, and no further initializer is called for any entry in this
            ' list.
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' -1 is outside slots 0 to 17, so no parameter starts out selected.
            .CurrentlySelectedItem = -1

            'The title of the listview that holds this listview item.
            .ParentName = "Netsh IPSecurity Dynamic Add Rule"
        End With 'NetCommandsVirtualListviewTree_

        ' Locals are declared here and at two later points; each local is used once, for the slot
        ' its Index names.
        Dim actionInboundItem, actionOutboundItem, connectionTypeItem, destinationAddrItem, destinationMaskItem, destinationPortItem, helpItem, kerberosItem, mirroredItem, mmPolicyItem, protocolItem, presharedKeyItem, qmPolicyItem, rootCAItem, sourceAddrItem As Form1.MyListviewItemStruct

        sourceAddrItem = New Form1.MyListviewItemStruct
        With sourceAddrItem
            .Index = 0
            .NameText = "SourceAddr"
            ' Every parameter switch in this list ends in '=' so that the entered value can follow
            ' it directly as a name=value argument of the netsh command.
            .Switch = "srcaddr="
            .InputControlType = 1
            .QuoteIfSpace = True
            ' Only SourceAddr, DestinationAddr and MMPolicy set IsRequired in this list; QMPolicy
            ' and every later parameter leave it unset.
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' SyntaxID here is always Index plus 7, running from 7 at slot 0 to 24 at slot 17. For
            ' example, DestinationAddr at slot 1 gets 8.
            .SyntaxID = 7
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(0) = sourceAddrItem

        destinationAddrItem = New Form1.MyListviewItemStruct
        With destinationAddrItem
            .Index = 1
            .NameText = "DestinationAddr"
            .Switch = "dstaddr="
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 8
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(1) = destinationAddrItem

        mmPolicyItem = New Form1.MyListviewItemStruct
        With mmPolicyItem
            .Index = 2
            .NameText = "MMPolicy"
            .Switch = "mmpolicy="
            .InputControlType = 1
            .QuoteIfSpace = True
            .IsRequired = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 9
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(2) = mmPolicyItem

        ' QMPolicy is set up like MMPolicy, except that IsRequired is not set, which makes it
        ' optional.
        qmPolicyItem = New Form1.MyListviewItemStruct
        With qmPolicyItem
            .Index = 3
            .NameText = "QMPolicy"
            .Switch = "qmpolicy="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 10
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(3) = qmPolicyItem

        protocolItem = New Form1.MyListviewItemStruct
        With protocolItem
            .Index = 4
            .NameText = "Protocol"
            .Switch = "protocol="
            ' Protocol uses InputControlType 5, while the fixed-choice entries below use 4. It
            ' also keeps QuoteIfSpace, which none of the type 4 entries set.
            .InputControlType = 5
            .QuoteIfSpace = True
            ' The ReDim upper bound 4 and Count 5 must agree. Each choice pairs a display NameText
            ' with the Switch text used for it; for example, "Any" contributes "ANY".
            ReDim .ComboBoxItems.Item(4)
            .ComboBoxItems.Count = 5
            .ComboBoxItems.Item(0).NameText = "Any"
            .ComboBoxItems.Item(0).Switch = "ANY"
            .ComboBoxItems.Item(1).NameText = "ICMP"
            .ComboBoxItems.Item(1).Switch = "ICMP"
            .ComboBoxItems.Item(2).NameText = "TCP"
            .ComboBoxItems.Item(2).Switch = "TCP"
            .ComboBoxItems.Item(3).NameText = "UDP"
            .ComboBoxItems.Item(3).Switch = "UDP"
            .ComboBoxItems.Item(4).NameText = "RAW"
            .ComboBoxItems.Item(4).Switch = "RAW"
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 11
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(4) = protocolItem

        Dim sourceMaskItem, sourcePortItem As Form1.MyListviewItemStruct

        ' SourcePort takes slot 5, while sourceMaskItem, declared alongside it, only fills slot 11
        ' further down. The order of the code blocks therefore does not follow slot order; only
        ' Index and the assigned slot decide placement.
        sourcePortItem = New Form1.MyListviewItemStruct
        With sourcePortItem
            .Index = 5
            .NameText = "SourcePort"
            .Switch = "srcport="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 12
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(5) = sourcePortItem

        destinationPortItem = New Form1.MyListviewItemStruct
        With destinationPortItem
            .Index = 6
            .NameText = "DestinationPort"
            .Switch = "dstport="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 13
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(6) = destinationPortItem

        mirroredItem = New Form1.MyListviewItemStruct
        With mirroredItem
            .Index = 7
            .NameText = "Mirrored"
            .Switch = "mirrored="
            .InputControlType = 4
            ' Two choices with upper bound 1, and "No" comes first at choice 0.
            ReDim .ComboBoxItems.Item(1)
            .ComboBoxItems.Count = 2
            .ComboBoxItems.Item(0).NameText = "No"
            .ComboBoxItems.Item(0).Switch = "no"
            .ComboBoxItems.Item(1).NameText = "Yes"
            .ComboBoxItems.Item(1).Switch = "yes"
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 14
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(7) = mirroredItem

        connectionTypeItem = New Form1.MyListviewItemStruct
        With connectionTypeItem
            .Index = 8
            .NameText = "ConnectionType"
            .Switch = "conntype="
            .InputControlType = 4
            ' Three choices with upper bound 2; the Switch values are the lower-case forms of the
            ' labels.
            ReDim .ComboBoxItems.Item(2)
            .ComboBoxItems.Count = 3
            .ComboBoxItems.Item(0).NameText = "LAN"
            .ComboBoxItems.Item(0).Switch = "lan"
            .ComboBoxItems.Item(1).NameText = "DialUp"
            .ComboBoxItems.Item(1).Switch = "dialup"
            .ComboBoxItems.Item(2).NameText = "All"
            .ComboBoxItems.Item(2).Switch = "all"
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 15
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(8) = connectionTypeItem

        actionInboundItem = New Form1.MyListviewItemStruct
        With actionInboundItem
            .Index = 9
            .NameText = "ActionInbound"
            .Switch = "actioninbound="
            .InputControlType = 4
            ' ActionInbound and ActionOutbound build the same permit, block and negotiate choices
            ' and differ only in Index, Switch and SyntaxID. A change to one choice list should be
            ' made in both.
            ReDim .ComboBoxItems.Item(2)
            .ComboBoxItems.Count = 3
            .ComboBoxItems.Item(0).NameText = "Permit"
            .ComboBoxItems.Item(0).Switch = "permit"
            .ComboBoxItems.Item(1).NameText = "Block"
            .ComboBoxItems.Item(1).Switch = "block"
            .ComboBoxItems.Item(2).NameText = "Negotiate"
            .ComboBoxItems.Item(2).Switch = "negotiate"
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 16
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(9) = actionInboundItem

        actionOutboundItem = New Form1.MyListviewItemStruct
        With actionOutboundItem
            .Index = 10
            .NameText = "ActionOutbound"
            .Switch = "actionoutbound="
            .InputControlType = 4
            ReDim .ComboBoxItems.Item(2)
            .ComboBoxItems.Count = 3
            .ComboBoxItems.Item(0).NameText = "Permit"
            .ComboBoxItems.Item(0).Switch = "permit"
            .ComboBoxItems.Item(1).NameText = "Block"
            .ComboBoxItems.Item(1).Switch = "block"
            .ComboBoxItems.Item(2).NameText = "Negotiate"
            .ComboBoxItems.Item(2).Switch = "negotiate"
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 17
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(10) = actionOutboundItem

        sourceMaskItem = New Form1.MyListviewItemStruct
        With sourceMaskItem
            ' SourceMask and DestinationMask sit at slots 11 and 12, well after the address
            ' entries at 0 and 1 that they pair with on the command line.
            .Index = 11
            .NameText = "SourceMask"
            .Switch = "srcmask="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 18
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(11) = sourceMaskItem

        destinationMaskItem = New Form1.MyListviewItemStruct
        With destinationMaskItem
            .Index = 12
            .NameText = "DestinationMask"
            .Switch = "dstmask="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 19
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(12) = destinationMaskItem

        Dim tunnelDstAddressItem As Form1.MyListviewItemStruct

        tunnelDstAddressItem = New Form1.MyListviewItemStruct
        With tunnelDstAddressItem
            .Index = 13
            .NameText = "TunnelDstAddress"
            ' TunnelDstAddress is a text entry like the two address fields but optional, since
            ' IsRequired is not set.
            .Switch = "tunneldstaddress="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 20
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(13) = tunnelDstAddressItem

        kerberosItem = New Form1.MyListviewItemStruct
        With kerberosItem
            .Index = 14
            .NameText = "Kerberos"
            ' Unlike the other choice entries, this block sets no ReDim or Count of its own.
            .Switch = "kerberos="
            .InputControlType = 4
            ' Kerberos takes the shared yesNoCombo_ list rather than building its own choices the
            ' way Mirrored does.
            .ComboBoxItems = yesNoCombo_
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 21
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(14) = kerberosItem

        presharedKeyItem = New Form1.MyListviewItemStruct
        With presharedKeyItem
            .Index = 15
            .NameText = "PresharedKey"
            ' The switch "psk=" differs from the NameText label, so the text shown in the list is
            ' not the text placed on the command line.
            .Switch = "psk="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 22
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(15) = presharedKeyItem

        rootCAItem = New Form1.MyListviewItemStruct
        With rootCAItem
            .Index = 16
            .NameText = "RootCA"
            .Switch = "rootca="
            .InputControlType = 1
            .QuoteIfSpace = True
            .ConcatenateTextValueToPrevText = True
            .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .SyntaxID = 23
        End With
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(16) = rootCAItem

        helpItem = New Form1.MyListviewItemStruct
        With helpItem
            ' Help takes the last slot, 17. Inserting a parameter before it means shifting its
            ' Index, its slot and the Count above.
            .Index = 17
            .NameText = "Help"
            ' "/?" asks netsh for help on this command, and ExecuteOnDBLClick is set only on this
            ' entry in the list.
            .Switch = "/?"
            .ExecuteOnDBLClick = True
            ' Help sets no InputControlType, QuoteIfSpace, IsRequired or
            ' ConcatenateTextValueToPrevText, so those fields keep what New gives them. Its
            ' background uses the help colour rather than the group colour.
            .PermanentBgColor = globalHelpItemBackgroundColor_

            'Flags
            .IsHelpItem = True
            .SyntaxID = 24
        End With
        ' Each slot receives a whole new entry, so any field not set in its With block keeps the
        ' value from New rather than anything the slot held before.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(0).SubListviewItems.Item(2).SubListviewItems.Item(17) = helpItem

    End Function 'Netsh -> IPSecurity -> Dynamic -> Add Rule
#End Region

End Module
