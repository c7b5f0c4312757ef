Option Compare Text
Option Explicit On
Option Strict On

''' <summary>
''' Builds the option list for the netsh ipsecurity dynamic set rule command inside the shared tree
''' NetCommandsVirtualListviewTree_, at the node reached through Item indices 7, 4, 1, 3 and 3. Its
''' one function makes two passes over that node. The first sizes the item array and sets list-wide
''' state. The second gives each entry a display name, a command-line switch, an input control kind,
''' flags, a background color and a syntax number. Choice-type entries get their own small arrays
''' that pair a display name with the text used as the switch value. Running it again rebuilds the
''' list from empty, because the sizing pass reallocates the array without keeping old entries.
''' </summary>
Module IPSecurity_Dynamic_Set_Rule 'to view netsh ipsecurity dynamic set rule help, click: start--> run-->cmd/c netsh ipsecurity dynamic  set rule ? 		> c:\Int3.txt

    ''' <summary>
    ''' Eighteen options for "set rule" at slot 3 of the same parent as the two policy lists. The
    ''' whole path must already be allocated before this runs.
    ''' </summary>
    Public Function InitializeNetshIPSecurityDynamicSetRuleData() As Form1.MyListviewItemsStruct

        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems
            ' 18 slots, indices 0 through 17, with Help in the last one.
            .Count = 18
            ' Count has to be set first because the upper bound is taken from it: 18 - 1 = 17.
            ' ReDim without Preserve discards whatever the array held, so every field of every
            ' item is back at its default before the second pass fills it.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            ' No item below is given a SubListviewItems array of its own, which fits marking this
            ' list as the end of its branch.
            .IsEndOfBranch = True
            ' Minus one lies outside the valid range 0 to 17, so the list starts with no item
            ' selected.
            .CurrentlySelectedItem = -1
            .ParentName = "Netsh IPSecurity Dynamic Set Rule"
        End With


        ' The same node is reached a second time, and this pass depends on the ReDim above, since
        ' items 0 to 17 exist only after it.
        With NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(3).SubListviewItems
            ' Index equals the array position for every item here. Inserting an option means
            ' shifting the Index of every item after it.
            With .Item(0)
                .Index = 0
                .NameText = "SourceAddr"
                ' Every switch except Help's ends in an equals sign, and each of those items also
                ' sets ConcatenateTextValueToPrevText to True.
                .Switch = "srcaddr="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                ' IsRequired is True on items 0, 1 and 4 to 8 only. The policy, action, mask,
                ' tunnel and authentication items leave it at its default.
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                ' Items 0 to 16 all share the group 1 background color, and only Help uses the
                ' help color instead.
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' Syntax numbers in this list start at 7 and run to 24 with no gap or repeat, one
                ' per item, for 18 values in all.
                .SyntaxID = 7
            End With

            With .Item(1)
                .Index = 1
                .NameText = "DestinationAddr"
                .Switch = "dstaddr="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 8
            End With

            With .Item(2)
                .Index = 2
                ' MMPolicy and QMPolicy are free-text fields with no preset choices, and neither
                ' sets IsRequired.
                .NameText = "MMPolicy"
                .Switch = "mmpolicy="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                ' SyntaxID does not follow item order in this list. Values 7-13 go to items 0, 1
                ' and 4 to 8; 14-16 to the masks and tunnel address; 17-18 to the two policies;
                ' 19-20 to the actions; 21-23 to Kerberos, key and root CA. Renumbering by
                ' position would break these pairings.
                .SyntaxID = 17
            End With

            With .Item(3)
                .Index = 3
                .NameText = "QMPolicy"
                .Switch = "qmpolicy="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 18
            End With

            With .Item(4)
                .Index = 4
                .NameText = "Protocol"
                .Switch = "protocol="
                ' This is the only item using the editable combo type, with five preset protocols.
                ' Its switches are upper case, unlike the other lists.
                .InputControlType = InputControlTypeEnum.EditableComboBox
                ' Upper bound 4 gives five entries, so Count is 5.
                ReDim .ComboBoxItems.Item(4)
                .ComboBoxItems.Count = 5
                .ComboBoxItems.Item(0).NameText = "Any" : .ComboBoxItems.Item(0).Switch = "ANY"
                .ComboBoxItems.Item(1).NameText = "ICMP" : .ComboBoxItems.Item(1).Switch = "ICMP"
                .ComboBoxItems.Item(2).NameText = "TCP" : .ComboBoxItems.Item(2).Switch = "TCP"
                .ComboBoxItems.Item(3).NameText = "UDP" : .ComboBoxItems.Item(3).Switch = "UDP"
                .ComboBoxItems.Item(4).NameText = "RAW" : .ComboBoxItems.Item(4).Switch = "RAW"
                ' Of the items with a combo control, only this editable one sets QuoteIfSpace. The
                ' fixed combos at items 7 to 10 and 14 leave it unset.
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 9
            End With

            With .Item(5)
                .Index = 5
                .NameText = "SourcePort"
                .Switch = "srcport="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 10
            End With

            With .Item(6)
                .Index = 6
                .NameText = "DestinationPort"
                .Switch = "dstport="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .IsRequired = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 11
            End With

            With .Item(7)
                .Index = 7
                .NameText = "Mirrored"
                .Switch = "mirrored="
                .InputControlType = InputControlTypeEnum.ComboBox
                ' IsRequired is set here but not on Kerberos, which offers the same two values.
                .IsRequired = True
                ReDim .ComboBoxItems.Item(1)
                ' Count is kept in step with the ReDim by hand: upper bound 1 plus one gives 2.
                ' Every choice array in this list follows the same rule, for example 2 plus one
                ' gives 3 for the connection types.
                .ComboBoxItems.Count = 2
                ' The shown names are capitalised while the switch values stay lower case, as in
                ' the other fixed combos in this list.
                .ComboBoxItems.Item(0).NameText = "No" : .ComboBoxItems.Item(0).Switch = "no"
                .ComboBoxItems.Item(1).NameText = "Yes" : .ComboBoxItems.Item(1).Switch = "yes"
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 12
            End With

            With .Item(8)
                .Index = 8
                .NameText = "ConnectionType"
                .Switch = "conntype="
                .InputControlType = InputControlTypeEnum.ComboBox
                .IsRequired = True
                ' Upper bound 2 holds the three connection types.
                ReDim .ComboBoxItems.Item(2)
                .ComboBoxItems.Count = 3
                .ComboBoxItems.Item(0).NameText = "All" : .ComboBoxItems.Item(0).Switch = "all"
                ' The display name DialUp and the switch value dialup differ only in case, so
                ' matching on one cannot be swapped for the other without a case rule.
                .ComboBoxItems.Item(1).NameText = "DialUp" : .ComboBoxItems.Item(1).Switch = "dialup"
                .ComboBoxItems.Item(2).NameText = "LAN" : .ComboBoxItems.Item(2).Switch = "lan"
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 13
            End With


            With .Item(9)
                .Index = 9
                .NameText = "ActionInbound"
                .Switch = "actioninbound="
                .InputControlType = InputControlTypeEnum.ComboBox
                ' Inbound and outbound carry the same three choices in separate arrays, so editing
                ' one list leaves the other unchanged.
                ReDim .ComboBoxItems.Item(2)
                .ComboBoxItems.Count = 3
                .ComboBoxItems.Item(0).NameText = "Permit" : .ComboBoxItems.Item(0).Switch = "permit"
                .ComboBoxItems.Item(1).NameText = "Block" : .ComboBoxItems.Item(1).Switch = "block"
                .ComboBoxItems.Item(2).NameText = "Negotiate" : .ComboBoxItems.Item(2).Switch = "negotiate"
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 19
            End With


            With .Item(10)
                .Index = 10
                .NameText = "ActionOutbound"
                .Switch = "actionoutbound="
                .InputControlType = InputControlTypeEnum.ComboBox
                ' This array is filled entry for entry like the inbound one at item 9, in the same
                ' Permit, Block, Negotiate order.
                ReDim .ComboBoxItems.Item(2)
                .ComboBoxItems.Count = 3
                .ComboBoxItems.Item(0).NameText = "Permit" : .ComboBoxItems.Item(0).Switch = "permit"
                .ComboBoxItems.Item(1).NameText = "Block" : .ComboBoxItems.Item(1).Switch = "block"
                .ComboBoxItems.Item(2).NameText = "Negotiate" : .ComboBoxItems.Item(2).Switch = "negotiate"
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 20
            End With

            With .Item(11)
                .Index = 11
                .NameText = "SourceMask"
                .Switch = "srcmask="
                ' Both masks and the tunnel address are optional text boxes, set up the same way
                ' as the two policy items.
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 14
            End With

            With .Item(12)
                .Index = 12
                .NameText = "DestinationMask"
                .Switch = "dstmask="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 15
            End With


            With .Item(13)
                .Index = 13
                .NameText = "TunnelDstAddress"
                .Switch = "tunneldstaddress="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 16
            End With

            With .Item(14)
                .Index = 14
                .NameText = "Kerberos"
                .Switch = "kerberos="
                .InputControlType = InputControlTypeEnum.ComboBox
                ReDim .ComboBoxItems.Item(1)
                .ComboBoxItems.Count = 2
                ' The No then Yes order matches Mirrored, so index 0 gives no and index 1 gives
                ' yes in both lists.
                .ComboBoxItems.Item(0).NameText = "No" : .ComboBoxItems.Item(0).Switch = "no"
                .ComboBoxItems.Item(1).NameText = "Yes" : .ComboBoxItems.Item(1).Switch = "yes"
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 21
            End With

            With .Item(15)
                .Index = 15
                .NameText = "PresharedKey"
                .Switch = "psk="
                ' The key goes into a plain text box with QuoteIfSpace set, the same as the
                ' address fields.
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 22
            End With

            With .Item(16)
                .Index = 16
                .NameText = "RootCA"
                .Switch = "rootca="
                .InputControlType = InputControlTypeEnum.TextBox
                .QuoteIfSpace = True
                .ConcatenateTextValueToPrevText = True
                .PermanentBgColor = globalItemGroup_1_BackgroundColoR_
                .SyntaxID = 23
            End With

            ' Help keeps index 17, which is Count - 1. New options go before it, and Count grows
            ' by one for each.
            With .Item(17)
                .Index = 17
                .NameText = "Help"
                ' Help's switch has no equals sign, and it sets neither InputControlType,
                ' QuoteIfSpace nor ConcatenateTextValueToPrevText, so those stay at their
                ' defaults.
                .Switch = "/?"
                ' Only this item sets ExecuteOnDBLClick and IsHelpItem. No other item in the list
                ' carries either flag.
                .ExecuteOnDBLClick = True
                .PermanentBgColor = globalHelpItemBackgroundColor_
                .IsHelpItem = True
                ' 24 is the highest syntax number in the list, one above RootCA's 23.
                .SyntaxID = 24
            End With
        End With


    End Function
End Module
