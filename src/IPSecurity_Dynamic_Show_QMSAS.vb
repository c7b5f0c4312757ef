' Builds the eight-row option table for one netsh show command and returns it as a
' Form1.MyListviewItemsStruct. Each row carries a label, its switch text, an input control type
' and, for choice rows, its choices. The rows follow the same pattern as the sibling tables. Here,
' though, the first row is a check box tied to an ExclusiveList, and a Format row replaces the
' mask, port and action rows. Nothing is stored between calls; colours and yesNoCombo_ come from
' shared module data.
Option Compare Text
Option Explicit On
Option Strict On

''' <summary>
''' Contains only the initializer, so every call returns a freshly built table.
''' </summary>
Friend Module IPSecurity_Dynamic_Show_QMSAS


    ''' <summary>
    '''   Initializes Netsh IPSecurity Dynamic Show QMSAS item data
    ''' </summary>
    Public Function InitializeNetshIPSecurityDynamicShowQMSASData() As Form1.MyListviewItemsStruct

        ' Count is set to 8 next, so the ReDim after it gives upper bound 7, the Index of the Help
        ' row. Adding a row means raising Count first.
        Dim IPSecurityDynamicShowQMSASData As New Form1.MyListviewItemsStruct

        '----- Initialize the listview item count
        IPSecurityDynamicShowQMSASData.Count = 8

        '----- Setup the listview items
        ReDim IPSecurityDynamicShowQMSASData.Item(IPSecurityDynamicShowQMSASData.Count - 1)

        '----- Initialize all items from 0 to .Count - 1
        IPSecurityDynamicShowQMSASData.ExtractDataOfSelectedItemOnly = False

        '----- EndOfBranch
        '      Zero (0) Indicates that the end of branch is reached
        '      One (1) Indicates that there are still more
        '              branches below the current level
        IPSecurityDynamicShowQMSASData.IsEndOfBranch = True

        '----- Initialize the currently selected item
        IPSecurityDynamicShowQMSASData.CurrentlySelectedItem = -1

        '----- Initialize the parent name
        IPSecurityDynamicShowQMSASData.ParentName = "Netsh IPSecurity Dynamic Show QMSAS"

        '----- Specify item data
        With IPSecurityDynamicShowQMSASData
            '----- All
            .Item(0).Index = 0
            .Item(0).NameText = "All"
            .Item(0).Switch = "all"
            ' Row 0 is the only CheckBox row in this table, so its switch text is all with no
            ' equals sign, unlike the name= style rows.
            .Item(0).InputControlType = InputControlTypeEnum.CheckBox
            .Item(0).QuoteIfSpace = True
            ' ExclusiveList is set only on this row; its text is kept exactly as written.
            .Item(0).ExclusiveList = "name-"
            .Item(0).ConcatenateTextValueToPrevText = True
            .Item(0).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(0).SyntaxID = 7

            '----- SourceAddress
            .Item(1).Index = 1
            .Item(1).NameText = "SourceAddress"
            .Item(1).Switch = "srcaddr="
            ' The two address rows are free-text inputs with no mask rows alongside them, unlike
            ' the filter and rule tables.
            .Item(1).InputControlType = InputControlTypeEnum.TextBox
            .Item(1).QuoteIfSpace = True
            .Item(1).ConcatenateTextValueToPrevText = True
            .Item(1).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(1).SyntaxID = 8

            '----- DestinationAddress
            .Item(2).Index = 2
            .Item(2).NameText = "DestinationAddress"
            .Item(2).Switch = "dstaddr="
            .Item(2).InputControlType = InputControlTypeEnum.TextBox
            .Item(2).QuoteIfSpace = True
            .Item(2).ConcatenateTextValueToPrevText = True
            .Item(2).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(2).SyntaxID = 9

            '----- Protocol
            .Item(3).Index = 3
            .Item(3).NameText = "Protocol"
            .Item(3).Switch = "protocol="
            .Item(3).InputControlType = InputControlTypeEnum.ComboBox
            ' Upper bound 4 gives five slots for the five protocols, matching Count = 5 on the
            ' next line.
            ReDim .Item(3).ComboBoxItems.Item(4)
            .Item(3).ComboBoxItems.Count = 5
            .Item(3).ComboBoxItems.Item(0).NameText = "Any"
            .Item(3).ComboBoxItems.Item(0).Switch = "ANY"
            .Item(3).ComboBoxItems.Item(1).NameText = "ICMP"
            .Item(3).ComboBoxItems.Item(1).Switch = "ICMP"
            .Item(3).ComboBoxItems.Item(2).NameText = "TCP"
            .Item(3).ComboBoxItems.Item(2).Switch = "TCP"
            .Item(3).ComboBoxItems.Item(3).NameText = "UDP"
            .Item(3).ComboBoxItems.Item(3).Switch = "UDP"
            .Item(3).ComboBoxItems.Item(4).NameText = "RAW"
            .Item(3).ComboBoxItems.Item(4).Switch = "RAW"
            .Item(3).QuoteIfSpace = True
            .Item(3).ConcatenateTextValueToPrevText = True
            .Item(3).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(3).SyntaxID = 10

            '----- Format
            .Item(4).Index = 4
            .Item(4).NameText = "Format"
            .Item(4).Switch = "format="
            ' Format is an editable combo offering list and table. Its two-slot array (upper bound
            ' 1) must stay in step with Count = 2.
            .Item(4).InputControlType = InputControlTypeEnum.EditableComboBox
            .Item(4).QuoteIfSpace = True
            ReDim .Item(4).ComboBoxItems.Item(1)
            .Item(4).ComboBoxItems.Count = 2
            .Item(4).ComboBoxItems.Item(0).NameText = "List"
            .Item(4).ComboBoxItems.Item(0).Switch = "list"
            .Item(4).ComboBoxItems.Item(1).NameText = "Table"
            .Item(4).ComboBoxItems.Item(1).Switch = "table"
            .Item(4).ConcatenateTextValueToPrevText = True
            .Item(4).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(4).SyntaxID = 11

            '----- ResolveDNS
            .Item(5).Index = 5
            .Item(5).NameText = "ResolveDNS"
            .Item(5).Switch = "resolvedns="
            ' The choices come from the shared yesNoCombo_, so nothing about their number is fixed
            ' here.
            .Item(5).InputControlType = InputControlTypeEnum.EditableComboBox
            .Item(5).QuoteIfSpace = True
            ' Uses the common yesNoCombo_ list, so there is no local ReDim or Count for this row.
            .Item(5).ComboBoxItems = yesNoCombo_
            .Item(5).ConcatenateTextValueToPrevText = True
            .Item(5).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(5).SyntaxID = 12

            '----- OutputToFile
            .Item(6).Index = 6
            .Item(6).NameText = "OutputToFile"
            .Item(6).Switch = "> "
            .Item(6).InputControlType = InputControlTypeEnum.TextBox
            .Item(6).BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            .Item(6).QuoteIfSpace = True
            .Item(6).ConcatenateTextValueToPrevText = True
            ' In this table OutputToFile keeps the group 1 colour, the same as the option rows
            ' above it.
            .Item(6).PermanentBgColor = globalItemGroup_1_BackgroundColoR_
            .Item(6).SyntaxID = 13

            '----- Help
            .Item(7).Index = 7
            .Item(7).NameText = "Help"
            ' In this table every SyntaxID equals Index + 7; for example, Help at Index 7 gets 14.
            ' Keep that offset when inserting rows.
            .Item(7).Switch = "/?"
            .Item(7).ExecuteOnDBLClick = True
            .Item(7).PermanentBgColor = globalHelpItemBackgroundColor_
            .Item(7).IsHelpItem = True
            .Item(7).SyntaxID = 14
        End With

        '----- Return the result of this function
        InitializeNetshIPSecurityDynamicShowQMSASData = IPSecurityDynamicShowQMSASData

    End Function


End Module
