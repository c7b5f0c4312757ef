' Builds the option table for one netsh command screen: a single function fills a
' Form1.MyListviewItemsStruct with fourteen rows, each giving a display label, the switch text
' emitted for it, an input control type and, for choice rows, a list of choices. The caller gets
' the filled structure as the return value, and no module state is kept. The only outside inputs
' are the shared background colours and the yesNoCombo_ list. Option Compare Text makes string
' comparisons in this module case-insensitive, and Option Strict On rejects implicit narrowing, so
' each enum and Boolean assignment must match its field type.
Option Compare Text
Option Explicit On
Option Strict On

''' <summary>
''' Holds only the one initializer, so each call builds new row and choice arrays, except the
''' ResolveDNS list, which is reused from yesNoCombo_.
''' </summary>
Friend Module IPSecurity_Dynamic_Show_QMFilter


    ''' <summary>
    '''   Initializes Netsh IPSecurity Dynamic Show QMFilter item data
    ''' </summary>
    Public Function InitializeNetshIPSecurityDynamicShowQMFilterData() As Form1.MyListviewItemsStruct

        ' Count is set to 14 next, and the ReDim after it sizes Item to upper bound Count - 1 =
        ' 13. The highest Index written below must stay 13, because writing .Item(14) would throw
        ' IndexOutOfRangeException.
        Dim IPSecurityDynamicShowQMFilterData As New Form1.MyListviewItemsStruct

        '----- Initialize the listview item count
        IPSecurityDynamicShowQMFilterData.Count = 14

        '----- Setup the listview items
        ReDim IPSecurityDynamicShowQMFilterData.Item(IPSecurityDynamicShowQMFilterData.Count - 1)

        '----- Initialize all items from 0 to .Count - 1
        IPSecurityDynamicShowQMFilterData.ExtractDataOfSelectedItemOnly = False

        '----- EndOfBranch
        '      Zero (0) Indicates that the end of branch is reached
        '      One (1) Indicates that there are still more
        '              branches below the current level
        IPSecurityDynamicShowQMFilterData.IsEndOfBranch = True

        '----- Initialize the currently selected item
        IPSecurityDynamicShowQMFilterData.CurrentlySelectedItem = -1

        '----- Initialize the parent name
        IPSecurityDynamicShowQMFilterData.ParentName = "Netsh IPSecurity Dynamic Show QMFilter"

        '----- Specify item data
        With IPSecurityDynamicShowQMFilterData
            '----- Name
            .Item(0).Index = 0
            ' Row 0 is the only row here marked IsRequired. Unlike the Type row, it uses the plain
            ' ComboBox control type, with a single choice.
            .Item(0).NameText = "Name"
            .Item(0).Switch = "name="
            .Item(0).InputControlType = InputControlTypeEnum.ComboBox
            ' ReDim to upper bound 0 gives exactly one slot. The Count on the next line must equal
            ' that length (upper bound + 1), so adding a choice means raising both.
            ReDim .Item(0).ComboBoxItems.Item(0)
            .Item(0).ComboBoxItems.Count = 1
            .Item(0).ComboBoxItems.Item(0).NameText = "All"
            .Item(0).ComboBoxItems.Item(0).Switch = "all"
            .Item(0).QuoteIfSpace = True
            .Item(0).IsRequired = True
            .Item(0).ConcatenateTextValueToPrevText = True
            .Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' SyntaxID starts at 7 for row 0 and is written by hand on each row rather than
            ' derived from Index, so inserting a row means renumbering the rows after it.
            .Item(0).SyntaxID = 7

            '----- Type
            .Item(1).Index = 1
            .Item(1).NameText = "Type"
            .Item(1).Switch = "type="
            ' Type is an editable combo with two preset choices whose display and switch texts
            ' differ only in case.
            .Item(1).InputControlType = InputControlTypeEnum.EditableComboBox
            .Item(1).QuoteIfSpace = True
            ' Upper bound 1 means two slots, matching Count = 2 below.
            ReDim .Item(1).ComboBoxItems.Item(1)
            .Item(1).ComboBoxItems.Count = 2
            .Item(1).ComboBoxItems.Item(0).NameText = "Generic"
            .Item(1).ComboBoxItems.Item(0).Switch = "generic"
            .Item(1).ComboBoxItems.Item(1).NameText = "Specific"
            .Item(1).ComboBoxItems.Item(1).Switch = "specific"
            .Item(1).ConcatenateTextValueToPrevText = True
            .Item(1).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(1).SyntaxID = 8

            '----- SourceAddress
            .Item(2).Index = 2
            .Item(2).NameText = "SourceAddress"
            .Item(2).Switch = "srcaddr="
            ' The address and mask rows are free-text TextBox inputs with no preset list, so no
            ' ComboBoxItems array is created for them.
            .Item(2).InputControlType = InputControlTypeEnum.TextBox
            .Item(2).QuoteIfSpace = True
            .Item(2).ConcatenateTextValueToPrevText = True
            .Item(2).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(2).SyntaxID = 9

            '----- SourceMask
            .Item(3).Index = 3
            .Item(3).NameText = "SourceMask"
            .Item(3).Switch = "srcmask="
            .Item(3).InputControlType = InputControlTypeEnum.TextBox
            .Item(3).QuoteIfSpace = True
            .Item(3).ConcatenateTextValueToPrevText = True
            .Item(3).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            ' SourceMask gets 11, while DestinationAddress in the next row gets 10. The IDs of
            ' rows 2 to 5 run 9, 11, 10, 12, so they don't follow row order and each must be
            ' checked on its own when a row changes.
            .Item(3).SyntaxID = 11

            '----- DestinationAddress
            .Item(4).Index = 4
            .Item(4).NameText = "DestinationAddress"
            .Item(4).Switch = "dstaddr="
            .Item(4).InputControlType = InputControlTypeEnum.TextBox
            .Item(4).QuoteIfSpace = True
            .Item(4).ConcatenateTextValueToPrevText = True
            .Item(4).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(4).SyntaxID = 10

            '----- DestinationMask
            .Item(5).Index = 5
            .Item(5).NameText = "DestinationMask"
            .Item(5).Switch = "dstmask="
            .Item(5).InputControlType = InputControlTypeEnum.TextBox
            .Item(5).QuoteIfSpace = True
            .Item(5).ConcatenateTextValueToPrevText = True
            .Item(5).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(5).SyntaxID = 12

            '----- Protocol
            .Item(6).Index = 6
            .Item(6).NameText = "Protocol"
            .Item(6).Switch = "protocol="
            ' Protocol uses the non-editable ComboBox, and its five choice switches are upper
            ' case, unlike the lower-case switches of the other lists here.
            .Item(6).InputControlType = InputControlTypeEnum.ComboBox
            ' Upper bound 4 gives the five slots that Count = 5 promises; keep the two in step
            ' when adding protocols.
            ReDim .Item(6).ComboBoxItems.Item(4)
            .Item(6).ComboBoxItems.Count = 5
            .Item(6).ComboBoxItems.Item(0).NameText = "Any"
            .Item(6).ComboBoxItems.Item(0).Switch = "ANY"
            .Item(6).ComboBoxItems.Item(1).NameText = "ICMP"
            .Item(6).ComboBoxItems.Item(1).Switch = "ICMP"
            .Item(6).ComboBoxItems.Item(2).NameText = "TCP"
            .Item(6).ComboBoxItems.Item(2).Switch = "TCP"
            .Item(6).ComboBoxItems.Item(3).NameText = "UDP"
            .Item(6).ComboBoxItems.Item(3).Switch = "UDP"
            .Item(6).ComboBoxItems.Item(4).NameText = "RAW"
            .Item(6).ComboBoxItems.Item(4).Switch = "RAW"
            .Item(6).QuoteIfSpace = True
            .Item(6).ConcatenateTextValueToPrevText = True
            .Item(6).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(6).SyntaxID = 13

            '----- SourcePort
            .Item(7).Index = 7
            .Item(7).NameText = "SourcePort"
            .Item(7).Switch = "srcport="
            ' Ports are plain TextBox rows, and no numeric or range check is set up for them in
            ' this table.
            .Item(7).InputControlType = InputControlTypeEnum.TextBox
            .Item(7).QuoteIfSpace = True
            .Item(7).ConcatenateTextValueToPrevText = True
            .Item(7).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(7).SyntaxID = 14

            '----- DestinationPort
            .Item(8).Index = 8
            .Item(8).NameText = "DestinationPort"
            .Item(8).Switch = "dstport="
            .Item(8).InputControlType = InputControlTypeEnum.TextBox
            .Item(8).QuoteIfSpace = True
            .Item(8).ConcatenateTextValueToPrevText = True
            .Item(8).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(8).SyntaxID = 15

            '----- ActionInbound
            .Item(9).Index = 9
            .Item(9).NameText = "ActionInbound"
            .Item(9).Switch = "actioninbound="
            ' Both action rows carry the same three choices, but each builds its own array, so
            ' editing one list leaves the other unchanged.
            .Item(9).InputControlType = InputControlTypeEnum.EditableComboBox
            ' Upper bound 2 gives three slots to match Count = 3.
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

            '----- ActionOutbound
            .Item(10).Index = 10
            .Item(10).NameText = "ActionOutbound"
            .Item(10).Switch = "actionoutbound="
            .Item(10).InputControlType = InputControlTypeEnum.EditableComboBox
            ReDim .Item(10).ComboBoxItems.Item(2)
            .Item(10).ComboBoxItems.Count = 3
            .Item(10).ComboBoxItems.Item(0).NameText = "Permit"
            .Item(10).ComboBoxItems.Item(0).Switch = "permit"
            .Item(10).ComboBoxItems.Item(1).NameText = "Block"
            .Item(10).ComboBoxItems.Item(1).Switch = "block"
            .Item(10).ComboBoxItems.Item(2).NameText = "Negotiate"
            .Item(10).ComboBoxItems.Item(2).Switch = "negotiate"
            .Item(10).ConcatenateTextValueToPrevText = True
            .Item(10).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(10).SyntaxID = 17

            '----- ResolveDNS
            .Item(11).Index = 11
            .Item(11).NameText = "ResolveDNS"
            .Item(11).Switch = "resolvedns="
            ' ResolveDNS is the only choice row whose list comes from outside this function, so
            ' its choices and count depend on how yesNoCombo_ is filled.
            .Item(11).InputControlType = InputControlTypeEnum.EditableComboBox
            .Item(11).QuoteIfSpace = True
            ' Takes the common yesNoCombo_ list instead of building one, so no ReDim or Count is
            ' set for this row.
            .Item(11).ComboBoxItems = yesNoCombo_
            .Item(11).ConcatenateTextValueToPrevText = True
            .Item(11).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(11).SyntaxID = 18

            '----- OutputToFile
            .Item(12).Index = 12
            .Item(12).NameText = "OutputToFile"
            ' The switch text is the output redirection operator plus a space, not a name= option,
            ' so whatever file name is entered is appended after it.
            .Item(12).Switch = "> "
            .Item(12).InputControlType = InputControlTypeEnum.TextBox
            ' Only this row sets BrowseDialogType, pairing its TextBox with a save-file dialog.
            .Item(12).BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            .Item(12).QuoteIfSpace = True
            .Item(12).ConcatenateTextValueToPrevText = True
            ' This row takes the group 2 colour while all option rows above use group 1.
            .Item(12).PermanentBgColor = globalItemGroup_2_BackgroundColoR_
            .Item(12).SyntaxID = 19

            '----- Help
            .Item(13).Index = 13
            .Item(13).NameText = "Help"
            ' The Help row sets no InputControlType, QuoteIfSpace or
            ' ConcatenateTextValueToPrevText, so those fields keep the default values the ReDim of
            ' Item gave them.
            .Item(13).Switch = "/?"
            .Item(13).ExecuteOnDBLClick = True
            .Item(13).PermanentBgColor = globalHelpItemBackgroundColor_
            ' ExecuteOnDBLClick and IsHelpItem are set only on this last row.
            .Item(13).IsHelpItem = True
            .Item(13).SyntaxID = 20
        End With

        '----- Return the result of this function
        InitializeNetshIPSecurityDynamicShowQMFilterData = IPSecurityDynamicShowQMFilterData

    End Function


End Module
