' Builds the thirteen-row option table for a netsh show command that lists rules, returning it as
' a Form1.MyListviewItemsStruct. Rows cover a type choice, address and mask text fields, a
' protocol list, ports, inbound and outbound actions, DNS resolution, output redirection and help.
' Each row is written out by hand: its Index must equal its array slot, and every choice list's
' array length must equal its Count. No row sets IsRequired, and the only outside inputs are the
' shared colours and the yesNoCombo_ list.
Option Compare Text
Option Explicit On
Option Strict On

''' <summary>
''' Contains just the initializer; each call returns new arrays apart from the reused yes/no list.
''' </summary>
Friend Module IPSecurity_Dynamic_Show_Rule


    ''' <summary>
    '''   Initializes Netsh IPSecurity Dynamic Show Rule item data
    ''' </summary>
    Public Function InitializeNetshIPSecurityDynamicShowRuleData() As Form1.MyListviewItemsStruct

        ' Count is set to 13 next, and the ReDim after it yields slots 0 to 12. Help sits at 12,
        ' so the highest Index and Count - 1 must match.
        Dim IPSecurityDynamicShowRuleData As New Form1.MyListviewItemsStruct

        '----- Initialize the listview item count
        IPSecurityDynamicShowRuleData.Count = 13

        '----- Setup the listview items
        ReDim IPSecurityDynamicShowRuleData.Item(IPSecurityDynamicShowRuleData.Count - 1)

        '----- Initialize all items from 0 to .Count - 1
        IPSecurityDynamicShowRuleData.ExtractDataOfSelectedItemOnly = False

        '----- EndOfBranch
        '      Zero (0) Indicates that the end of branch is reached
        '      One (1) Indicates that there are still more
        '              branches below the current level
        IPSecurityDynamicShowRuleData.IsEndOfBranch = True

        '----- Initialize the currently selected item
        IPSecurityDynamicShowRuleData.CurrentlySelectedItem = -1

        '----- Initialize the parent name
        IPSecurityDynamicShowRuleData.ParentName = "Netsh IPSecurity Dynamic Show Rule"

        '----- Specify item data
        With IPSecurityDynamicShowRuleData
            '----- Type
            .Item(0).Index = 0
            .Item(0).NameText = "Type"
            .Item(0).Switch = "type="
            ' Type offers Transport and Tunnel as an editable combo, so its two entries are
            ' presets rather than the only permitted values of the field.
            .Item(0).InputControlType = InputControlTypeEnum.EditableComboBox
            .Item(0).QuoteIfSpace = True
            ' Upper bound 1 creates two slots, matching Count = 2.
            ReDim .Item(0).ComboBoxItems.Item(1)
            .Item(0).ComboBoxItems.Count = 2
            .Item(0).ComboBoxItems.Item(0).NameText = "Transport"
            .Item(0).ComboBoxItems.Item(0).Switch = "transport"
            .Item(0).ComboBoxItems.Item(1).NameText = "Tunnel"
            .Item(0).ComboBoxItems.Item(1).Switch = "tunnel"
            .Item(0).ConcatenateTextValueToPrevText = True
            .Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(0).SyntaxID = 7

            '----- SourceAddress
            .Item(1).Index = 1
            .Item(1).NameText = "SourceAddress"
            .Item(1).Switch = "srcaddr="
            ' The address and mask rows are TextBox inputs with no choice arrays; any text typed
            ' is passed through the row's switch text.
            .Item(1).InputControlType = InputControlTypeEnum.TextBox
            .Item(1).QuoteIfSpace = True
            .Item(1).ConcatenateTextValueToPrevText = True
            .Item(1).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(1).SyntaxID = 8

            '----- SourceMask
            .Item(2).Index = 2
            .Item(2).NameText = "SourceMask"
            .Item(2).Switch = "srcmask="
            .Item(2).InputControlType = InputControlTypeEnum.TextBox
            .Item(2).QuoteIfSpace = True
            .Item(2).ConcatenateTextValueToPrevText = True
            .Item(2).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' SourceMask is given 10 and DestinationAddress in the next row 9, so SyntaxID does
            ' not follow row order for rows 1 to 4 (8, 10, 9, 11). Check each ID separately when
            ' moving these rows.
            .Item(2).SyntaxID = 10

            '----- DestinationAddress
            .Item(3).Index = 3
            .Item(3).NameText = "DestinationAddress"
            .Item(3).Switch = "dstaddr="
            .Item(3).InputControlType = InputControlTypeEnum.TextBox
            .Item(3).QuoteIfSpace = True
            .Item(3).ConcatenateTextValueToPrevText = True
            .Item(3).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(3).SyntaxID = 9

            '----- DestinationMask
            .Item(4).Index = 4
            .Item(4).NameText = "DestinationMask"
            .Item(4).Switch = "dstmask="
            .Item(4).InputControlType = InputControlTypeEnum.TextBox
            .Item(4).QuoteIfSpace = True
            .Item(4).ConcatenateTextValueToPrevText = True
            .Item(4).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(4).SyntaxID = 11

            '----- Protocol
            .Item(5).Index = 5
            .Item(5).NameText = "Protocol"
            .Item(5).Switch = "protocol="
            .Item(5).InputControlType = InputControlTypeEnum.ComboBox
            ' Five slots (upper bound 4) for Any, ICMP, TCP, UDP and RAW, matching Count = 5.
            ' These switches are upper case while the other lists use lower case.
            ReDim .Item(5).ComboBoxItems.Item(4)
            .Item(5).ComboBoxItems.Count = 5
            .Item(5).ComboBoxItems.Item(0).NameText = "Any"
            .Item(5).ComboBoxItems.Item(0).Switch = "ANY"
            .Item(5).ComboBoxItems.Item(1).NameText = "ICMP"
            .Item(5).ComboBoxItems.Item(1).Switch = "ICMP"
            .Item(5).ComboBoxItems.Item(2).NameText = "TCP"
            .Item(5).ComboBoxItems.Item(2).Switch = "TCP"
            .Item(5).ComboBoxItems.Item(3).NameText = "UDP"
            .Item(5).ComboBoxItems.Item(3).Switch = "UDP"
            .Item(5).ComboBoxItems.Item(4).NameText = "RAW"
            .Item(5).ComboBoxItems.Item(4).Switch = "RAW"
            .Item(5).QuoteIfSpace = True
            .Item(5).ConcatenateTextValueToPrevText = True
            .Item(5).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(5).SyntaxID = 12

            '----- SourcePort
            .Item(6).Index = 6
            .Item(6).NameText = "SourcePort"
            .Item(6).Switch = "srcport="
            ' Port rows are free text; nothing in this table limits them to numbers or a range.
            .Item(6).InputControlType = InputControlTypeEnum.TextBox
            .Item(6).QuoteIfSpace = True
            .Item(6).ConcatenateTextValueToPrevText = True
            .Item(6).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(6).SyntaxID = 13

            '----- DestinationPort
            .Item(7).Index = 7
            .Item(7).NameText = "DestinationPort"
            .Item(7).Switch = "dstport="
            .Item(7).InputControlType = InputControlTypeEnum.TextBox
            .Item(7).QuoteIfSpace = True
            .Item(7).ConcatenateTextValueToPrevText = True
            .Item(7).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(7).SyntaxID = 14

            '----- ActionInbound
            .Item(8).Index = 8
            .Item(8).NameText = "ActionInbound"
            .Item(8).Switch = "actioninbound="
            .Item(8).InputControlType = InputControlTypeEnum.EditableComboBox
            ' The inbound and outbound rows each build their own three-slot array (upper bound 2,
            ' Count 3) with the same three actions.
            ReDim .Item(8).ComboBoxItems.Item(2)
            .Item(8).ComboBoxItems.Count = 3
            .Item(8).ComboBoxItems.Item(0).NameText = "Permit"
            .Item(8).ComboBoxItems.Item(0).Switch = "permit"
            .Item(8).ComboBoxItems.Item(1).NameText = "Block"
            .Item(8).ComboBoxItems.Item(1).Switch = "block"
            .Item(8).ComboBoxItems.Item(2).NameText = "Negotiate"
            .Item(8).ComboBoxItems.Item(2).Switch = "negotiate"
            .Item(8).ConcatenateTextValueToPrevText = True
            .Item(8).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(8).SyntaxID = 15

            '----- ActionOutbound
            .Item(9).Index = 9
            .Item(9).NameText = "ActionOutbound"
            .Item(9).Switch = "actionoutbound="
            .Item(9).InputControlType = InputControlTypeEnum.EditableComboBox
            ' This is a separate array from row 8's, so changing one action list doesn't touch the
            ' other.
            ReDim .Item(9).ComboBoxItems.Item(2)
            .Item(9).ComboBoxItems.Count = 3
            .Item(9).ComboBoxItems.Item(0).NameText = "Permit"
            .Item(9).ComboBoxItems.Item(0).Switch = "permit"
            .Item(9).ComboBoxItems.Item(1).NameText = "Block"
            .Item(9).ComboBoxItems.Item(1).Switch = "block"
            .Item(9).ComboBoxItems.Item(2).NameText = "Negotiate"
            .Item(9).ComboBoxItems.Item(2).Switch = "negotiate"
            .Item(9).ConcatenateTextValueToPrevText = True
            .Item(9).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(9).SyntaxID = 16

            '----- ResolveDNS
            .Item(10).Index = 10
            .Item(10).NameText = "ResolveDNS"
            .Item(10).Switch = "resolvedns="
            ' The choices come from the shared yesNoCombo_ rather than a local list, so this row
            ' has no ReDim or Count of its own.
            .Item(10).InputControlType = InputControlTypeEnum.EditableComboBox
            .Item(10).QuoteIfSpace = True
            ' Uses the common yesNoCombo_ list, so no ReDim or Count is set here.
            .Item(10).ComboBoxItems = yesNoCombo_
            .Item(10).ConcatenateTextValueToPrevText = True
            .Item(10).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(10).SyntaxID = 17

            '----- OutputToFile
            .Item(11).Index = 11
            .Item(11).NameText = "OutputToFile"
            ' The switch is the output redirection operator followed by a space, so the file name
            ' entered is written right after it instead of as a name= pair.
            .Item(11).Switch = "> "
            .Item(11).InputControlType = InputControlTypeEnum.TextBox
            .Item(11).BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            .Item(11).QuoteIfSpace = True
            .Item(11).ConcatenateTextValueToPrevText = True
            ' The output row uses the group 2 colour, unlike the group 1 option rows above it.
            .Item(11).PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .Item(11).SyntaxID = 18

            '----- Help
            .Item(12).Index = 12
            .Item(12).NameText = "Help"
            .Item(12).Switch = "/?"
            .Item(12).ExecuteOnDBLClick = True
            ' Help leaves InputControlType, QuoteIfSpace and ConcatenateTextValueToPrevText at the
            ' defaults the ReDim gave them. It is the only row here with ExecuteOnDBLClick and
            ' IsHelpItem set.
            .Item(12).PermanentBgColor = globalHelpItemBackgroundColor_
            .Item(12).IsHelpItem = True
            .Item(12).SyntaxID = 19
        End With

        '----- Return the result of this function
        InitializeNetshIPSecurityDynamicShowRuleData = IPSecurityDynamicShowRuleData

    End Function


End Module
