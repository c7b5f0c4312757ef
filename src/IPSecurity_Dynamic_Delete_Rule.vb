' Builds the parameter list for the Rule entry, slot 3 under the path Item(7), Item(4), Item(1),
' Item(1), as eleven entries: ten netsh ipsec dynamic delete rule parameters followed by Help.
' Each entry is staged in a local MyListviewItemStruct, given its Index, label, switch text, input
' control, flags, background colour and SyntaxID, and then stored in the slot equal to its Index.
' The seven entries from SourceAddr through ConnectionType are marked required, while the two
' masks and TunnelDstAddress are not, matching the netsh syntax where those three are optional.
' The function indexes into the parent Delete list, so that list must already be allocated, as
' InitializeNetshIPSecurityDynamicDeleteData does before calling it.
Option Compare Text


Module IPSecurity_Dynamic_Delete_Rule

    Public Function InitializeNetshIPSecurityDynamicDeleteRuleData() As Form1.MyListviewItemsStruct

        ' The Count of 11 pairs with the ReDim upper bound 10 on the next line, giving slots 0 to
        ' 10. Adding a parameter means raising both numbers and moving Help to the new last index.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Count = 11
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(10)

        ' This is False here but True on the parent Delete list. This list is also flagged
        ' IsEndOfBranch, and no entry below is given a child list of its own.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.ExtractDataOfSelectedItemOnly = False
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.IsEndOfBranch = True
        ' -1 means no parameter starts selected, because the valid slots run from 0 to 10.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.CurrentlySelectedItem = -1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.ParentName = "Netsh IPSecurity Dynamic Delete Rule"

        ' The local names do not follow the entries they hold. BootExemptions carries SourceAddr,
        ' BootMode DestinationAddr, IKELogging Protocol, QMPolicy Mirrored and MMPolicy
        ' ConnectionType. Only the fields assigned before each store into a slot matter.
        Dim BootMode, BootExemptions, IKELogging, MMPolicy, QMPolicy, DestinationPort, DestinationMask, Help As Form1.MyListviewItemStruct

        '########################## SourceAddr ############################
        BootExemptions.Index = 0
        ' SourceAddr is a required TextBox entry. Every TextBox and the editable Protocol entry in
        ' this list set QuoteIfSpace, and the SyntaxID values run from 7 to 17 in slot order.
        BootExemptions.NameText = "SourceAddr"
        BootExemptions.Switch = "srcaddr="
        BootExemptions.InputControlType = Form1.InputControlTypeEnum.TextBox
        BootExemptions.QuoteIfSpace = True
        BootExemptions.IsRequired = True
        BootExemptions.ConcatenateTextValueToPrevText = True
        BootExemptions.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        BootExemptions.SyntaxID = 7


        ' Stored at slot 0 to match Index 0. Every entry below follows the same rule that Index
        ' equals the slot number.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(0) = BootExemptions


        '########################## DestinationAddr ############################
        BootMode.Index = 1
        BootMode.NameText = "DestinationAddr"
        BootMode.Switch = "dstaddr="
        BootMode.InputControlType = Form1.InputControlTypeEnum.TextBox
        BootMode.QuoteIfSpace = True
        BootMode.IsRequired = True
        BootMode.ConcatenateTextValueToPrevText = True
        BootMode.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        BootMode.SyntaxID = 8


        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(1) = BootMode

        '########################## Protocol ############################
        IKELogging.Index = 2
        IKELogging.NameText = "Protocol"
        IKELogging.Switch = "protocol="
        ' Protocol uses the EditableComboBox type, unlike the plain ComboBox used for Mirrored and
        ' ConnectionType.
        IKELogging.InputControlType = Form1.InputControlTypeEnum.EditableComboBox
        ' Bound 4 gives five items, 0 to 4, matching the Count of 5. The Switch values are the
        ' netsh protocol keywords ANY, ICMP, TCP, UDP and RAW.
        ReDim IKELogging.ComboBoxItems.Item(4)
        IKELogging.ComboBoxItems.Count = 5
        IKELogging.ComboBoxItems.Item(0).NameText = "Any"
        IKELogging.ComboBoxItems.Item(0).Switch = "ANY"
        IKELogging.ComboBoxItems.Item(1).NameText = "ICMP"
        IKELogging.ComboBoxItems.Item(1).Switch = "ICMP"
        IKELogging.ComboBoxItems.Item(2).NameText = "TCP"
        IKELogging.ComboBoxItems.Item(2).Switch = "TCP"
        IKELogging.ComboBoxItems.Item(3).NameText = "UDP"
        IKELogging.ComboBoxItems.Item(3).Switch = "UDP"
        IKELogging.ComboBoxItems.Item(4).NameText = "RAW"
        IKELogging.ComboBoxItems.Item(4).Switch = "RAW"
        IKELogging.QuoteIfSpace = True
        IKELogging.IsRequired = True
        IKELogging.ConcatenateTextValueToPrevText = True
        IKELogging.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        IKELogging.SyntaxID = 9

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(2) = IKELogging

        Dim SourceMask, SourcePort As Form1.MyListviewItemStruct

        '########################## SourcePort ############################
        SourcePort.Index = 3
        ' Both port parameters are required TextBox entries with no predefined values, stored at
        ' slots 3 and 4.
        SourcePort.NameText = "SourcePort"
        SourcePort.Switch = "srcport="
        SourcePort.InputControlType = Form1.InputControlTypeEnum.TextBox
        SourcePort.QuoteIfSpace = True
        SourcePort.IsRequired = True
        SourcePort.ConcatenateTextValueToPrevText = True
        SourcePort.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        SourcePort.SyntaxID = 10


        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(3) = SourcePort


        '########################## DestinationPort ############################
        DestinationPort.Index = 4
        DestinationPort.NameText = "DestinationPort"
        DestinationPort.Switch = "dstport="
        DestinationPort.InputControlType = Form1.InputControlTypeEnum.TextBox
        DestinationPort.QuoteIfSpace = True
        DestinationPort.IsRequired = True
        DestinationPort.ConcatenateTextValueToPrevText = True
        DestinationPort.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        DestinationPort.SyntaxID = 11


        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(4) = DestinationPort

        '########################## Mirrored ############################
        QMPolicy.Index = 5
        QMPolicy.NameText = "Mirrored"
        QMPolicy.Switch = "mirrored="
        ' QuoteIfSpace is left unset here and for ConnectionType, the two entries whose values
        ' come only from fixed lists.
        QMPolicy.InputControlType = Form1.InputControlTypeEnum.ComboBox
        QMPolicy.IsRequired = True
        ' Bound 1 gives two items, No at 0 and Yes at 1, matching the Count of 2. The lower-case
        ' Switch text is the netsh value.
        ReDim QMPolicy.ComboBoxItems.Item(1)
        QMPolicy.ComboBoxItems.Count = 2
        QMPolicy.ComboBoxItems.Item(0).NameText = "No"
        QMPolicy.ComboBoxItems.Item(0).Switch = "no"
        QMPolicy.ComboBoxItems.Item(1).NameText = "Yes"
        QMPolicy.ComboBoxItems.Item(1).Switch = "yes"
        QMPolicy.ConcatenateTextValueToPrevText = True
        QMPolicy.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        QMPolicy.SyntaxID = 12


        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(5) = QMPolicy


        '########################## ConnectionType ############################
        MMPolicy.Index = 6
        MMPolicy.NameText = "ConnectionType"
        MMPolicy.Switch = "conntype="
        MMPolicy.InputControlType = Form1.InputControlTypeEnum.ComboBox
        MMPolicy.IsRequired = True
        ' Bound 2 gives three items, All, DialUp and LAN, matching the Count of 3. Their switches
        ' are the lower-case netsh values all, dialup and lan.
        ReDim MMPolicy.ComboBoxItems.Item(2)
        MMPolicy.ComboBoxItems.Count = 3
        MMPolicy.ComboBoxItems.Item(0).NameText = "All"
        MMPolicy.ComboBoxItems.Item(0).Switch = "all"
        MMPolicy.ComboBoxItems.Item(1).NameText = "DialUp"
        MMPolicy.ComboBoxItems.Item(1).Switch = "dialup"
        MMPolicy.ComboBoxItems.Item(2).NameText = "LAN"
        MMPolicy.ComboBoxItems.Item(2).Switch = "lan"
        MMPolicy.ConcatenateTextValueToPrevText = True
        MMPolicy.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        MMPolicy.SyntaxID = 13


        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(6) = MMPolicy

        '########################## SourceMask ############################
        SourceMask.Index = 7
        SourceMask.NameText = "SourceMask"
        ' The masks and TunnelDstAddress leave IsRequired unset, which makes them the optional
        ' parameters of this list.
        SourceMask.Switch = "srcmask="
        SourceMask.InputControlType = Form1.InputControlTypeEnum.TextBox
        SourceMask.QuoteIfSpace = True
        SourceMask.ConcatenateTextValueToPrevText = True
        SourceMask.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        SourceMask.SyntaxID = 14


        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(7) = SourceMask


        '########################## DestinationMask ############################
        DestinationMask.Index = 8
        DestinationMask.NameText = "DestinationMask"
        DestinationMask.Switch = "dstmask="
        DestinationMask.InputControlType = Form1.InputControlTypeEnum.TextBox
        DestinationMask.QuoteIfSpace = True
        DestinationMask.ConcatenateTextValueToPrevText = True
        DestinationMask.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        DestinationMask.SyntaxID = 15


        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(8) = DestinationMask

        Dim TunnelDstAddress As Form1.MyListviewItemStruct

        '########################## TunnelDstAddress ############################
        TunnelDstAddress.Index = 9
        TunnelDstAddress.NameText = "TunnelDstAddress"
        ' TunnelDstAddress is the last optional parameter, at slot 9, directly before Help.
        TunnelDstAddress.Switch = "tunneldstaddress="
        TunnelDstAddress.InputControlType = Form1.InputControlTypeEnum.TextBox
        TunnelDstAddress.QuoteIfSpace = True
        TunnelDstAddress.ConcatenateTextValueToPrevText = True
        TunnelDstAddress.PermanentBgColor = globalItemGroup_1_BackgroundColoR_
        TunnelDstAddress.SyntaxID = 16


        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(9) = TunnelDstAddress


        '########################## Help ############################
        Help.Index = 10
        ' Help takes the last slot, 10. It has no InputControlType, uses the help background
        ' colour instead of the group colour, and is set to run on double-click with the /?
        ' switch.
        Help.NameText = "Help"
        Help.Switch = "/?"
        Help.ExecuteOnDBLClick = True
        Help.PermanentBgColor = globalHelpItemBackgroundColor_
        Help.IsHelpItem = True
        Help.SyntaxID = 17

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SubListviewItems.Item(1).SubListviewItems.Item(3).SubListviewItems.Item(10) = Help


    End Function

End Module
