Option Compare Text
Option Explicit On
Option Strict On
Module DNSCMDStatistics

#Region "DNSCMD /Statistics"
    ''' <summary>
    ''' Builds a new option list for the /Statistics command on each call and fills it in, with the
    ''' shared server entry first and Help last.
    ''' </summary>
    Public Function InitializeDNSCMDStatisticsData() As Form1.MyListviewItemsStruct
        Dim DNSCMDStatisticsData As New Form1.MyListviewItemsStruct
        With DNSCMDStatisticsData
            ' Five items occupy indices 0 to 4.
            .Count = 5
            ' The ReDim sizes the Item array from Count, giving indices 0 to 4, so adding an
            ' option means raising Count before this line or the new index assignment fails.
            ReDim .Item(.Count - 1)
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' Starting at -1 puts the selection outside the 0 to 4 item range, so no item index
            ' matches it initially.
            .CurrentlySelectedItem = -1
            .ParentName = "DNSCMD /Statistics"

            ' Item 0 is taken whole from the shared server function, so its Index, text and
            ' SyntaxID are set there rather than in this file.
            .Item(0) = InitializeDNSCMDServerSharedSwitchData()


            ' Each Index equals the item's array position, and the later items keep that pattern.
            .Item(1).Index = 1
            .Item(1).NameText = "StatisticID(s)"
            .Item(1).InputControlType = InputControlTypeEnum.EditableComboBox
            ' The 15 entries fill indices 0 to 14. Each Switch is an eight-digit value rather than
            ' the display name, and Both also allows an ID to be typed directly.
            .Item(1).ComboBoxItems.Count = 15
            ' Count minus one gives an upper bound of 14, so the ReDim produces exactly the 15
            ' slots the assignments below fill; a sixteenth entry needs both Count and a new
            ' assignment.
            ReDim .Item(1).ComboBoxItems.Item(.Item(1).ComboBoxItems.Count - 1)
            .Item(1).ComboBoxItems.Item(0).NameText = "Database"
            .Item(1).ComboBoxItems.Item(0).Switch = "00040000"
            .Item(1).ComboBoxItems.Item(1).NameText = "DS"
            .Item(1).ComboBoxItems.Item(1).Switch = "00000400"
            .Item(1).ComboBoxItems.Item(2).NameText = "Internal Update"
            .Item(1).ComboBoxItems.Item(2).Switch = "00000800"
            .Item(1).ComboBoxItems.Item(3).NameText = "Master"
            .Item(1).ComboBoxItems.Item(3).Switch = "00000010"
            .Item(1).ComboBoxItems.Item(4).NameText = "Memory"
            .Item(1).ComboBoxItems.Item(4).Switch = "00010000"
            .Item(1).ComboBoxItems.Item(5).NameText = "PacketMem"
            .Item(1).ComboBoxItems.Item(5).Switch = "00100000"
            .Item(1).ComboBoxItems.Item(6).NameText = "Query"
            .Item(1).ComboBoxItems.Item(6).Switch = "00000002"
            .Item(1).ComboBoxItems.Item(7).NameText = "Query2"
            .Item(1).ComboBoxItems.Item(7).Switch = "00000004"
            .Item(1).ComboBoxItems.Item(8).NameText = "Records"
            .Item(1).ComboBoxItems.Item(8).Switch = "00080000"
            .Item(1).ComboBoxItems.Item(9).NameText = "Recurse"
            .Item(1).ComboBoxItems.Item(9).Switch = "00000008"
            .Item(1).ComboBoxItems.Item(10).NameText = "Secondary"
            .Item(1).ComboBoxItems.Item(10).Switch = "00000020"
            .Item(1).ComboBoxItems.Item(11).NameText = "Security"
            .Item(1).ComboBoxItems.Item(11).Switch = "00000200"
            .Item(1).ComboBoxItems.Item(12).NameText = "Time"
            .Item(1).ComboBoxItems.Item(12).Switch = "00000001"
            .Item(1).ComboBoxItems.Item(13).NameText = "Wire Update"
            .Item(1).ComboBoxItems.Item(13).Switch = "00000100"
            .Item(1).ComboBoxItems.Item(14).NameText = "WINS"
            .Item(1).ComboBoxItems.Item(14).Switch = "00000040"
            ' These two ExclusiveList strings point at each other. This one holds Clear's switch
            ' text, and Clear's holds this item's NameText, so renaming either item means editing
            ' the other item's string.
            .Item(1).ExclusiveList = "/clear-"
            ' Items 1 to 3 share the group background colour, while Help uses the separate help
            ' colour.
            .Item(1).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            ' SyntaxID climbs by one per item here, 5 for StatisticID(s) through 8 for Help.
            .Item(1).SyntaxID = 5

            .Item(2).Index = 2
            .Item(2).NameText = "Clear"
            ' As a CheckBox, Clear is simply on or off and contributes only its fixed /clear
            ' switch.
            .Item(2).Switch = "/clear"
            .Item(2).InputControlType = InputControlTypeEnum.CheckBox
            .Item(2).ExclusiveList = "-StatisticID(s)-"
            .Item(2).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .Item(2).SyntaxID = 6

            .Item(3).Index = 3
            .Item(3).NameText = "OutputToFile"
            ' The switch is the shell's ">" redirection operator followed by a space; the file
            ' name chosen in the save dialog comes after it.
            .Item(3).Switch = "> "
            .Item(3).InputControlType = InputControlTypeEnum.TextBox
            ' The save dialog, rather than an open dialog, is used because the redirect target may
            ' be a file that does not yet exist.
            .Item(3).BrowseDialogType = BrowseDialogTypeEnum.SaveFileDialog
            .Item(3).QuoteIfSpace = True
            ' OutputToFile is the only item in this list with ConcatenateTextValueToPrevText set.
            .Item(3).ConcatenateTextValueToPrevText = True
            .Item(3).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .Item(3).SyntaxID = 7

            .Item(4).Index = 4
            .Item(4).NameText = "Help"
            .Item(4).Switch = "/?"
            ' Help sets no InputControlType, so it keeps the enum's default, and it is marked to
            ' execute on double-click instead.
            .Item(4).ExecuteOnDBLClick = True
            .Item(4).PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .Item(4).IsHelpItem = True
            .Item(4).SyntaxID = 8
        End With

        ' The caller receives the fully populated structure; nothing in this module keeps a
        ' reference to it.
        Return DNSCMDStatisticsData
    End Function
#End Region

End Module
