' Builds the fixed list of entries for the DNSCMD /RecordDelete command. One function fills a
' Form1.MyListviewItemsStruct with seven items and returns it. Item 0 is the shared entry from
' InitializeDNSCMDServerSharedSwitchData. Items 1 to 4 take the zone, node, record type and record
' data, Item 5 is the /f check box and Item 6 is the /? help entry. The list is marked as a branch
' end, and Items 1 to 6 carry ascending SyntaxID values 5 through 10 in the same order as their
' slots.
Option Compare Text
Option Explicit On
Option Strict On
Module DNSCMDRecordDeleteData

#Region "DNSCMD /RecordDelete"
    Public Function InitializeDNSCMDRecordDeleteData() As Form1.MyListviewItemsStruct
        Dim DNSCMDRecordDeleteData As New Form1.MyListviewItemsStruct
        With DNSCMDRecordDeleteData
            ' Count is set first and the ReDim sizes the array from it, so Item always holds
            ' exactly Count entries: 7 gives indices 0 to 6, and changing Count alone resizes the
            ' list.
            .Count = 7
            ReDim .Item(.Count - 1)
            ' Every leaf list in these files sets this to False, while the Reset and Zone menu
            ' lists set it to True.
            .ExtractDataOfSelectedItemOnly = False
            .IsEndOfBranch = True
            ' The value -1 lies outside the 0-based item range, so no item index is preset as
            ' selected.
            .CurrentlySelectedItem = -1
            .ParentName = "DNSCMD /RecordDelete"

            ' Slot 0 holds the shared entry from InitializeDNSCMDServerSharedSwitchData, so the
            ' entries specific to this command start at Index 1.
            .Item(0) = InitializeDNSCMDServerSharedSwitchData()

            .Item(1).Index = 1
            .Item(1).NameText = "Zone"
            ' An editable combo box offers the listed choices below, yet the zone name itself can
            ' also be typed.
            .Item(1).InputControlType = InputControlTypeEnum.EditableComboBox
            .Item(1).ComboBoxItems.Count = 2
            ' The choice list uses the same Count-then-ReDim pattern: a Count of 2 gives choices 0
            ' and 1.
            ReDim .Item(1).ComboBoxItems.Item(.Item(1).ComboBoxItems.Count - 1)
            ' Each choice pairs its display text with a separate switch, here RootHints with
            ' /roothints and Cache with /cache.
            .Item(1).ComboBoxItems.Item(0).NameText = "RootHints"
            .Item(1).ComboBoxItems.Item(0).Switch = "/roothints"
            .Item(1).ComboBoxItems.Item(1).NameText = "Cache"
            .Item(1).ComboBoxItems.Item(1).Switch = "/cache"
            ' QuoteIfSpace is set on Zone and ResourceRecordType but not on NodeName or
            ' ResourceRecordData.
            .Item(1).QuoteIfSpace = True
            ' Items 1 to 3 are the only entries in this list marked required; the record data box
            ' and /f are not.
            .Item(1).IsRequired = True
            .Item(1).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .Item(1).SyntaxID = 5

            .Item(2).Index = 2
            .Item(2).NameText = "NodeName"
            .Item(2).InputControlType = InputControlTypeEnum.EditableComboBox
            .Item(2).ComboBoxItems.Count = 1
            ReDim .Item(2).ComboBoxItems.Item(.Item(2).ComboBoxItems.Count - 1)
            .Item(2).ComboBoxItems.Item(0).NameText = "ZoneRoot"
            ' The single preset choice pairs ZoneRoot with @, so the display text and the switch
            ' differ for this choice.
            .Item(2).ComboBoxItems.Item(0).Switch = "@"
            .Item(2).IsRequired = True
            .Item(2).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .Item(2).SyntaxID = 6

            .Item(3).Index = 3
            .Item(3).NameText = "ResourceRecordType"
            .Item(3).InputControlType = InputControlTypeEnum.EditableComboBox
            ' This list has 27 choices with indices 0 to 26, and for each one NameText equals
            ' Switch, so the shown text and the switch are the same record type name.
            .Item(3).ComboBoxItems.Count = 27
            ReDim .Item(3).ComboBoxItems.Item(.Item(3).ComboBoxItems.Count - 1)
            .Item(3).ComboBoxItems.Item(0).NameText = "A"
            .Item(3).ComboBoxItems.Item(0).Switch = "A"
            .Item(3).ComboBoxItems.Item(1).NameText = "AAAA"
            .Item(3).ComboBoxItems.Item(1).Switch = "AAAA"
            .Item(3).ComboBoxItems.Item(2).NameText = "AFSDB"
            .Item(3).ComboBoxItems.Item(2).Switch = "AFSDB"
            .Item(3).ComboBoxItems.Item(3).NameText = "CNAME"
            .Item(3).ComboBoxItems.Item(3).Switch = "CNAME"
            .Item(3).ComboBoxItems.Item(4).NameText = "HINFO"
            .Item(3).ComboBoxItems.Item(4).Switch = "HINFO"
            .Item(3).ComboBoxItems.Item(5).NameText = "ISDN"
            .Item(3).ComboBoxItems.Item(5).Switch = "ISDN"
            .Item(3).ComboBoxItems.Item(6).NameText = "KEY"
            .Item(3).ComboBoxItems.Item(6).Switch = "KEY"
            .Item(3).ComboBoxItems.Item(7).NameText = "MB"
            .Item(3).ComboBoxItems.Item(7).Switch = "MB"
            .Item(3).ComboBoxItems.Item(8).NameText = "MD"
            .Item(3).ComboBoxItems.Item(8).Switch = "MD"
            .Item(3).ComboBoxItems.Item(9).NameText = "MF"
            .Item(3).ComboBoxItems.Item(9).Switch = "MF"
            .Item(3).ComboBoxItems.Item(10).NameText = "MG"
            .Item(3).ComboBoxItems.Item(10).Switch = "MG"
            .Item(3).ComboBoxItems.Item(11).NameText = "MR"
            .Item(3).ComboBoxItems.Item(11).Switch = "MR"
            .Item(3).ComboBoxItems.Item(12).NameText = "MINFO"
            .Item(3).ComboBoxItems.Item(12).Switch = "MINFO"
            .Item(3).ComboBoxItems.Item(13).NameText = "MX"
            .Item(3).ComboBoxItems.Item(13).Switch = "MX"
            .Item(3).ComboBoxItems.Item(14).NameText = "NS"
            .Item(3).ComboBoxItems.Item(14).Switch = "NS"
            .Item(3).ComboBoxItems.Item(15).NameText = "NXT"
            .Item(3).ComboBoxItems.Item(15).Switch = "NXT"
            .Item(3).ComboBoxItems.Item(16).NameText = "PTR"
            .Item(3).ComboBoxItems.Item(16).Switch = "PTR"
            .Item(3).ComboBoxItems.Item(17).NameText = "RP"
            .Item(3).ComboBoxItems.Item(17).Switch = "RP"
            .Item(3).ComboBoxItems.Item(18).NameText = "RT"
            .Item(3).ComboBoxItems.Item(18).Switch = "RT"
            .Item(3).ComboBoxItems.Item(19).NameText = "SIG"
            .Item(3).ComboBoxItems.Item(19).Switch = "SIG"
            .Item(3).ComboBoxItems.Item(20).NameText = "SOA"
            .Item(3).ComboBoxItems.Item(20).Switch = "SOA"
            .Item(3).ComboBoxItems.Item(21).NameText = "SRV"
            .Item(3).ComboBoxItems.Item(21).Switch = "SRV"
            .Item(3).ComboBoxItems.Item(22).NameText = "TXT"
            .Item(3).ComboBoxItems.Item(22).Switch = "TXT"
            .Item(3).ComboBoxItems.Item(23).NameText = "WINS"
            .Item(3).ComboBoxItems.Item(23).Switch = "WINS"
            .Item(3).ComboBoxItems.Item(24).NameText = "WINSR"
            .Item(3).ComboBoxItems.Item(24).Switch = "WINSR"
            .Item(3).ComboBoxItems.Item(25).NameText = "WKS"
            .Item(3).ComboBoxItems.Item(25).Switch = "WKS"
            .Item(3).ComboBoxItems.Item(26).NameText = "X25"
            .Item(3).ComboBoxItems.Item(26).Switch = "X25"
            .Item(3).QuoteIfSpace = True
            .Item(3).IsRequired = True
            .Item(3).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .Item(3).SyntaxID = 7

            .Item(4).Index = 4
            .Item(4).NameText = "ResourceRecordData"
            ' This is a plain text box with no choice list and no IsRequired, so that field keeps
            ' its default.
            .Item(4).InputControlType = InputControlTypeEnum.TextBox
            .Item(4).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .Item(4).SyntaxID = 8

            .Item(5).Index = 5
            .Item(5).NameText = "DoNotAskForConfirmation"
            ' The check box carries its own fixed Switch, /f, rather than a value typed into it.
            .Item(5).Switch = "/f"
            .Item(5).InputControlType = InputControlTypeEnum.CheckBox
            .Item(5).PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
            .Item(5).SyntaxID = 9

            .Item(6).Index = 6
            .Item(6).NameText = "Help"
            .Item(6).Switch = "/?"
            ' The help entry sets no InputControlType. It is the only item in this list with
            ' ExecuteOnDBLClick and IsHelpItem set, and it uses the separate help background
            ' color.
            .Item(6).ExecuteOnDBLClick = True
            .Item(6).PermanentBgColor = structures.globalHelpItemBackgroundColor_
            .Item(6).IsHelpItem = True
            .Item(6).SyntaxID = 10
        End With

        Return DNSCMDRecordDeleteData
    End Function
#End Region

End Module
