Option Compare Text
Option Explicit On 

''' <summary>
''' Builds the /RecordAdd list. It has the shared server item, a required Zone, NodeName, record
''' type and record data, the optional /aging, /openacl and /ttl items, and Help last.
''' </summary>
Module DNSCMDRecordAdd
    'Contains the basic structure of the Dnscmd /RecordAdd command

Public Function InitializeDNSCMDRecordAddData() As Form1.MyListviewItemsStruct
    Dim DNSCMDRecordAddData As Form1.MyListviewItemsStruct

    ' 9 items give an upper bound of 8. Help sits at index 8, so new items go before it and Count
    ' rises with them.
    DNSCMDRecordAddData.Count = 9
    ReDim DNSCMDRecordAddData.Item(DNSCMDRecordAddData.Count - 1)
    DNSCMDRecordAddData.ExtractDataOfSelectedItemOnly = False
    DNSCMDRecordAddData.IsEndOfBranch = True     'Meaning the end branch is already reached. No more sub-branches. Proceed to DNSCmd parameters for configuration
    DNSCMDRecordAddData.CurrentlySelectedItem = -1   'Special variable, deselect item in listview
    DNSCMDRecordAddData.ParentName = "DNSCMD /RecordAdd"

    ' Item(0) comes from the shared server switch data, as in the other command lists.
    DNSCMDRecordAddData.Item(0) = InitializeDNSCMDServerSharedSwitchData()
    With DNSCMDRecordAddData.Item(1)
        .Index = 1  'Item on the second row
        .NameText = "Zone"
        .InputControlType = 5
        ' Only one preset, RootHints, is offered here. The NodeDelete list also offers Cache.
        .ComboBoxItems.Count = 1
        ReDim .ComboBoxItems.Item(DNSCMDRecordAddData.Item(1).ComboBoxItems.Count - 1)
        'List the items here
        .ComboBoxItems.Item(0).NameText = "RootHints" : .ComboBoxItems.Item(0).Switch = "/roothints"
        .QuoteIfSpace = True
        .IsRequired = True  'This switch is required to execute the command. If the user does not specify this, execution will not proceed.
        .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        .SyntaxID = 5
    End With

    With DNSCMDRecordAddData.Item(2)
        .Index = 2  'Item on the third row
        .NameText = "NodeName"
        .InputControlType = 5
        .ComboBoxItems.Count = 1
        ' The bound is read from Item(1).ComboBoxItems.Count, which is also 1, so the single
        ' ZoneRoot slot exists. Changing Item(1)'s count changes this array's size too.
        ReDim .ComboBoxItems.Item(DNSCMDRecordAddData.Item(1).ComboBoxItems.Count - 1)
        'List the items here
        .ComboBoxItems.Item(0).NameText = "ZoneRoot" : .ComboBoxItems.Item(0).Switch = "@"
        .IsRequired = True  'This switch is required to execute the command. If the user does not specify this, execution will not proceed.
        .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        .SyntaxID = 6
    End With


    With DNSCMDRecordAddData.Item(3)
        .Index = 3
        .NameText = "Aging"
        .Switch = "/aging"
        .InputControlType = 2
        .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        .SyntaxID = 7
    End With

    With DNSCMDRecordAddData.Item(4)
        .Index = 4
        .NameText = "OpenAcl"
        .Switch = "/openacl"
        .InputControlType = 2
        .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        .SyntaxID = 8
    End With

    With DNSCMDRecordAddData.Item(5)
        .Index = 5
        .NameText = "TTL"
        .Switch = "/ttl"
        ' TTL uses InputControlType 1, like ResourceRecordData, unlike the InputControlType 2
        ' items above it.
        .InputControlType = 1
        .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        .SyntaxID = 9
    End With

    With DNSCMDRecordAddData.Item(6)
        .Index = 6
        .NameText = "ResourceRecordType"
        .InputControlType = 5
        ' 27 record types give ComboBoxItems 0 to 26. NameText and Switch are identical for every
        ' entry in this list.
        .ComboBoxItems.Count = 27
        ReDim .ComboBoxItems.Item(DNSCMDRecordAddData.Item(6).ComboBoxItems.Count - 1)
        'List of the record types
        .ComboBoxItems.Item(0).NameText = "A" : .ComboBoxItems.Item(0).Switch = "A"
        .ComboBoxItems.Item(1).NameText = "AAAA" : .ComboBoxItems.Item(1).Switch = "AAAA"
        .ComboBoxItems.Item(2).NameText = "AFSDB" : .ComboBoxItems.Item(2).Switch = "AFSDB"
        .ComboBoxItems.Item(3).NameText = "CNAME" : .ComboBoxItems.Item(3).Switch = "CNAME"
        .ComboBoxItems.Item(4).NameText = "HINFO" : .ComboBoxItems.Item(4).Switch = "HINFO"
        .ComboBoxItems.Item(5).NameText = "ISDN" : .ComboBoxItems.Item(5).Switch = "ISDN"
        .ComboBoxItems.Item(6).NameText = "KEY" : .ComboBoxItems.Item(6).Switch = "KEY"
        .ComboBoxItems.Item(7).NameText = "MB" : .ComboBoxItems.Item(7).Switch = "MB"
        .ComboBoxItems.Item(8).NameText = "MD" : .ComboBoxItems.Item(8).Switch = "MD"
        .ComboBoxItems.Item(9).NameText = "MF" : .ComboBoxItems.Item(9).Switch = "MF"
        .ComboBoxItems.Item(10).NameText = "MG" : .ComboBoxItems.Item(10).Switch = "MG"
        .ComboBoxItems.Item(11).NameText = "MR" : .ComboBoxItems.Item(11).Switch = "MR"
        .ComboBoxItems.Item(12).NameText = "MINFO" : .ComboBoxItems.Item(12).Switch = "MINFO"
        .ComboBoxItems.Item(13).NameText = "MX" : .ComboBoxItems.Item(13).Switch = "MX"
        .ComboBoxItems.Item(14).NameText = "NS" : .ComboBoxItems.Item(14).Switch = "NS"
        .ComboBoxItems.Item(15).NameText = "NXT" : .ComboBoxItems.Item(15).Switch = "NXT"
        .ComboBoxItems.Item(16).NameText = "PTR" : .ComboBoxItems.Item(16).Switch = "PTR"
        .ComboBoxItems.Item(17).NameText = "RP" : .ComboBoxItems.Item(17).Switch = "RP"
        .ComboBoxItems.Item(18).NameText = "RT" : .ComboBoxItems.Item(18).Switch = "RT"
        .ComboBoxItems.Item(19).NameText = "SIG" : .ComboBoxItems.Item(19).Switch = "SIG"
        .ComboBoxItems.Item(20).NameText = "SOA" : .ComboBoxItems.Item(20).Switch = "SOA"
        .ComboBoxItems.Item(21).NameText = "SRV" : .ComboBoxItems.Item(21).Switch = "SRV"
        .ComboBoxItems.Item(22).NameText = "TXT" : .ComboBoxItems.Item(22).Switch = "TXT"
        .ComboBoxItems.Item(23).NameText = "WINS" : .ComboBoxItems.Item(23).Switch = "WINS"
        .ComboBoxItems.Item(24).NameText = "WINSR" : .ComboBoxItems.Item(24).Switch = "WINSR"
        .ComboBoxItems.Item(25).NameText = "WKS" : .ComboBoxItems.Item(25).Switch = "WKS"
        .ComboBoxItems.Item(26).NameText = "X25" : .ComboBoxItems.Item(26).Switch = "X25"
        .QuoteIfSpace = True
        .IsRequired = True  'This switch is required to execute the command. If the user does not specify this, execution will not proceed.
        .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        ' SyntaxID in this list runs from 5 on Zone up to 12 on Help, rising by one per item.
        .SyntaxID = 10
    End With

    'RRData can be any type of data
    With DNSCMDRecordAddData.Item(7)
        ' This is the only required item with neither a Switch nor preset choices.
        .Index = 7
        .NameText = "ResourceRecordData"
        .InputControlType = 1
        .IsRequired = True  'This switch is required to execute the command. If the user does not specify this, execution will not proceed.
        .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        .SyntaxID = 11
    End With


    'HelpItem: This index is saved as a global structure so that this will be accessible for retrieval everytime
    With DNSCMDRecordAddData.Item(8)
        .Index = 8
        .NameText = "Help"
        .Switch = "/?"
        .ExecuteOnDBLClick = True
        .PermanentBgColor = structures.globalHelpItemBackgroundColor_
        .IsHelpItem = True
        .SyntaxID = 12
    End With

    Return DNSCMDRecordAddData
End Function
End Module
