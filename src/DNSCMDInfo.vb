' Builds the parameter list for the dnscmd /Info command. Slot 0 is the shared server-name entry
' from InitializeDNSCMDServerSharedSwitchData. Slot 1 is a single Setting entry whose choices are
' 37 combo-box options, each pairing a display name with the switch for one server setting. Slot 2
' is the help entry. The list is marked as a leaf with nothing selected, and Option Compare Text
' makes string comparisons in the module case-insensitive.
Option Compare Text
Option Explicit On 

Module DNSCMDInfo
    'Contains the basic structure of the Dnscmd /Info command

Public Function InitializeDNSCMDInfoData() As Form1.MyListviewItemsStruct
    Dim DNSCMDInfoData As Form1.MyListviewItemsStruct

    ' Three slots, 0 to 2, after the ReDim. Unlike the /EnumZones list, each selectable setting
    ' lives inside slot 1's combo box rather than in its own row, so adding a setting changes
    ' ComboBoxItems.Count, not this Count.
    DNSCMDInfoData.Count = 3
    ReDim DNSCMDInfoData.Item(DNSCMDInfoData.Count - 1)
    DNSCMDInfoData.ExtractDataOfSelectedItemOnly = False
    DNSCMDInfoData.IsEndOfBranch = True     'Meaning the end branch is already reached. No more sub-branches. Proceed to DNSCmd parameters for configuration
    DNSCMDInfoData.CurrentlySelectedItem = -1   'Special variable, deselect item in listview
    DNSCMDInfoData.ParentName = "DNSCMD /Info"
    'Inherit SrvName </ServerName> parameter
    DNSCMDInfoData.Item(0) = InitializeDNSCMDServerSharedSwitchData()


    With DNSCMDInfoData.Item(1)
        .Index = 1  'Item on the second row
        .NameText = "Setting"
        ' Slot 1 sets no Switch of its own; the switch text is held only by the combo-box entries.
        .InputControlType = 5
        .ComboBoxItems.Count = 37
        ' Sizes the combo array from the Count set just above, so 37 gives indices 0 to 36. The
        ' list below must fill exactly that many entries, and a new setting needs Count raised
        ' first or its Item index throws.
        ReDim .ComboBoxItems.Item(DNSCMDInfoData.Item(1).ComboBoxItems.Count - 1)
        'List of Setting switches
        .ComboBoxItems.Item(0).NameText = "AddressAnswerLimit" : .ComboBoxItems.Item(0).Switch = "/addressanswerlimit"
        .ComboBoxItems.Item(1).NameText = "BindSecondaries" : .ComboBoxItems.Item(1).Switch = "/bindsecondaries"
        .ComboBoxItems.Item(2).NameText = "BootMethod" : .ComboBoxItems.Item(2).Switch = "/bootmethod"
        .ComboBoxItems.Item(3).NameText = "DefaultAgingState" : .ComboBoxItems.Item(3).Switch = "/defaultagingstate"
        .ComboBoxItems.Item(4).NameText = "DefaultNoRefreshInterval" : .ComboBoxItems.Item(4).Switch = "/defaultnorefreshinterval"
        .ComboBoxItems.Item(5).NameText = "DefaultRefreshInterval" : .ComboBoxItems.Item(5).Switch = "/defaultrefreshinterval"
        .ComboBoxItems.Item(6).NameText = "DisableAutoReverseZones" : .ComboBoxItems.Item(6).Switch = "/disableautoreversezones"
        .ComboBoxItems.Item(7).NameText = "DisableNSRecordsAutoCreation" : .ComboBoxItems.Item(7).Switch = "/disablensrecordsautocreation"
        .ComboBoxItems.Item(8).NameText = "DSPollingInterval" : .ComboBoxItems.Item(8).Switch = "/dspollinginterval"
        .ComboBoxItems.Item(9).NameText = "DSTombstoneInterval" : .ComboBoxItems.Item(9).Switch = "/dstombstoneinterval"
        .ComboBoxItems.Item(10).NameText = "EDNSCacheTimeout" : .ComboBoxItems.Item(10).Switch = "/ednscachetimeout"
        .ComboBoxItems.Item(11).NameText = "EnableEDNSProbes" : .ComboBoxItems.Item(11).Switch = "/enableednsprobes"
        .ComboBoxItems.Item(12).NameText = "EnableDNSSEC" : .ComboBoxItems.Item(12).Switch = "/enablednssec"
        .ComboBoxItems.Item(13).NameText = "EventLogLevel" : .ComboBoxItems.Item(13).Switch = "/eventloglevel"
        .ComboBoxItems.Item(14).NameText = "ForwardDelegations" : .ComboBoxItems.Item(14).Switch = "/forwarddelegations"
        .ComboBoxItems.Item(15).NameText = "IsSlave" : .ComboBoxItems.Item(15).Switch = "/isslave"
        .ComboBoxItems.Item(16).NameText = "LocalNetPriority" : .ComboBoxItems.Item(16).Switch = "/localnetpriority"
        ' NameText and Switch are written independently and need not match. This entry shows
        ' LogFileMaximumSize but stores /logfilemaxsize, and MaximumCacheSize,
        ' MaximumCacheTimeToLive, MaximumNegativeCacheTimeToLive and TransferConnectTimeOut
        ' likewise carry shortened switches.
        .ComboBoxItems.Item(17).NameText = "LogFileMaximumSize" : .ComboBoxItems.Item(17).Switch = "/logfilemaxsize"
        .ComboBoxItems.Item(18).NameText = "LogFilePath" : .ComboBoxItems.Item(18).Switch = "/logfilepath"
        .ComboBoxItems.Item(19).NameText = "LogIPFilterlist" : .ComboBoxItems.Item(19).Switch = "/logipfilterlist"
        .ComboBoxItems.Item(20).NameText = "LogLevel" : .ComboBoxItems.Item(20).Switch = "/loglevel"
        .ComboBoxItems.Item(21).NameText = "MaximumCacheSize" : .ComboBoxItems.Item(21).Switch = "/maxcachesize"
        .ComboBoxItems.Item(22).NameText = "MaximumCacheTimeToLive" : .ComboBoxItems.Item(22).Switch = "/maxcachettl"
        .ComboBoxItems.Item(23).NameText = "MaximumNegativeCacheTimeToLive" : .ComboBoxItems.Item(23).Switch = "/maxnegativecachettl"
        .ComboBoxItems.Item(24).NameText = "NameCheckFlag" : .ComboBoxItems.Item(24).Switch = "/namecheckflag"
        .ComboBoxItems.Item(25).NameText = "NoRecursion" : .ComboBoxItems.Item(25).Switch = "/norecursion"
        .ComboBoxItems.Item(26).NameText = "RecursionRetry" : .ComboBoxItems.Item(26).Switch = "/recursionretry"
        .ComboBoxItems.Item(27).NameText = "RecursionTimeout" : .ComboBoxItems.Item(27).Switch = "/recursiontimeout"
        .ComboBoxItems.Item(28).NameText = "RoundRobin" : .ComboBoxItems.Item(28).Switch = "/roundrobin"
        .ComboBoxItems.Item(29).NameText = "RPCProtocol" : .ComboBoxItems.Item(29).Switch = "/rpcprotocol"
        .ComboBoxItems.Item(30).NameText = "ScavengingInterval" : .ComboBoxItems.Item(30).Switch = "/scavenginginterval"
        .ComboBoxItems.Item(31).NameText = "SecureResponses" : .ComboBoxItems.Item(31).Switch = "/secureresponses"
        .ComboBoxItems.Item(32).NameText = "SendPort" : .ComboBoxItems.Item(32).Switch = "/sendport"
        .ComboBoxItems.Item(33).NameText = "StrictFileParsing" : .ComboBoxItems.Item(33).Switch = "/strictfileparsing"
        .ComboBoxItems.Item(34).NameText = "TransferConnectTimeOut" : .ComboBoxItems.Item(34).Switch = "/xfrconnecttimeout"
        .ComboBoxItems.Item(35).NameText = "UpdateOptions" : .ComboBoxItems.Item(35).Switch = "/updateoptions"
        .ComboBoxItems.Item(36).NameText = "WriteAuthorityNS" : .ComboBoxItems.Item(36).Switch = "/writeauthorityns"
        ' QuoteIfSpace is set once on slot 1, not on the individual combo entries.
        .QuoteIfSpace = True
        .PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        ' SyntaxIDs here run three above Index (slot 1 gets 4, help slot 2 gets 5), one less than
        ' in the /EnumZones list, where slot 1 gets 5.
        .SyntaxID = 4
    End With


    'HelpItem: This index is saved as a global structure so that this will be accessible for retrieval everytime
    With DNSCMDInfoData.Item(2)
        ' The help entry sets no InputControlType or combo list. IsHelpItem and ExecuteOnDBLClick
        ' mark it, and it takes the shared help colour.
        .Index = 2
        .NameText = "Help"
        .Switch = "/?"
        .ExecuteOnDBLClick = True
        .PermanentBgColor = structures.globalHelpItemBackgroundColor_
        .IsHelpItem = True
        .SyntaxID = 5
    End With

    ' Returned freshly built on every call, since the module holds no state.
    Return DNSCMDInfoData
End Function
End Module
