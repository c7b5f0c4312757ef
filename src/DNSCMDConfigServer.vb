' Builds and returns the fixed table of 40 list-view entries for the DNSCMD config server options.
' Slot 0 comes from the shared-switch builder in another module, slots 1 to 38 each describe one
' command-line switch, and slot 39 is a help entry for the "/?" switch. Every option entry is
' filled in a freshly created tempItem and then stored in its slot, so slot number, Index and
' SyntaxID stay aligned. Entries that take a typed value use InputControlType 1 with no choice
' list, while entries with fixed values use InputControlType 5 plus a ComboBoxItems array of label
' and value pairs. The container's Count and its array bound must stay in step whenever an entry
' is added or removed. Option Compare Text makes = and Like comparisons of strings in this module
' ignore case.
Option Compare Text

''' <summary>
''' Holds only this one builder and keeps no module-level state, so each call produces a new,
''' independent table.
''' </summary>
Module DNSCMDConfigServer
    ''' <summary>
    ''' Creates the container, sets its list-wide settings, then assigns each of slots 0 to 39
    ''' exactly once before returning it, so no slot is left unset.
    ''' </summary>
    Function InitializeDNSCMDConfigServerData() As Form1.MyListviewItemsStruct
        Dim MyListviewItemsStruct_ As Form1.MyListviewItemsStruct = New Form1.MyListviewItemsStruct
        ' Count and the ReDim bound must agree. VB's ReDim takes the upper index, not the length,
        ' so 40 entries need Item(39), which gives slots 0 to 39. Adding an option means raising
        ' both numbers and moving the help entry's slot, Index and SyntaxID up by one.
        MyListviewItemsStruct_.Count = 40
        ReDim MyListviewItemsStruct_.Item(39)
        MyListviewItemsStruct_.ExtractDataOfSelectedItemOnly = False
        MyListviewItemsStruct_.IsEndOfBranch = True
        ' -1 lies outside the valid slot range 0 to 39, so no entry is marked as current when the
        ' table is returned.
        MyListviewItemsStruct_.CurrentlySelectedItem = -1
        ' Labels the whole table as the DNSCMD Config branch; no individual entry carries this
        ' name.
        MyListviewItemsStruct_.ParentName = "DNSCMD Config"

        ' Slot 0 is built by the shared-switch builder, so its Index, switch text and other fields
        ' are set there; this function only places the result.
        MyListviewItemsStruct_.Item(0) = _DNSCMD_Server_shared_switch.InitializeDNSCMDServerSharedSwitchData

        ' tempItem is reused for every entry but reassigned to a New instance before each one, so
        ' ComboBoxItems, BrowseDialogType and other fields never carry over from the previous
        ' entry. For every entry built here, SyntaxID is Index + 4: Index 1 gives 5, and the help
        ' entry's Index 39 gives 43.
        Dim tempItem As Form1.MyListviewItemStruct = New Form1.MyListviewItemStruct
        tempItem.Index = 1
        tempItem.NameText = "AddressAnswerLimit"
        ' Switch holds the exact command-line text. It is not always NameText in lower case
        ' (LogFileMaximumSize uses /logfilemaxsize), so set it directly rather than deriving it
        ' from the name.
        tempItem.Switch = "/addressanswerlimit"
        ' Type 1 is used for every typed-value entry in this builder, and none of those entries
        ' fill ComboBoxItems.
        tempItem.InputControlType = 1
        ' ExclusiveToAll is set on all 38 option entries; the help entry at slot 39 does not set
        ' it.
        tempItem.ExclusiveToAll = True
        ' All option entries share the group 1 background colour; only the help entry uses a
        ' different colour.
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 5

        ' The slot number matches Index here and in every entry below; storing an entry in a
        ' different slot would break that alignment.
        MyListviewItemsStruct_.Item(1) = tempItem


        tempItem = New Form1.MyListviewItemStruct
        tempItem.Index = 2
        tempItem.NameText = "BindSecondaries"
        tempItem.Switch = "/bindsecondaries"
        ' Type 5 is always paired with a filled ComboBoxItems list in this builder.
        tempItem.InputControlType = 5

        ' Count is set first and then used for the ReDim, so the choices array always has exactly
        ' Count elements: Count 2 gives ReDim Item(1), which means slots 0 and 1.
        tempItem.ComboBoxItems.Count = 2
        ReDim tempItem.ComboBoxItems.Item(tempItem.ComboBoxItems.Count - 1)

        ' Each choice's NameText starts with its Switch value followed by a dash, and Switch alone
        ' is the value string. Keep the two in step when editing a choice.
        tempItem.ComboBoxItems.Item(0).NameText = "0-Use maximum compression. Compatible with BIND versions 4.9.4 and later only."
        tempItem.ComboBoxItems.Item(0).Switch = "0"

        tempItem.ComboBoxItems.Item(1).NameText = "1-Send one resource record per message to non-Microsoft DNS servers. Compatible with BIND versions earlier than 4.9.4. This is the default setting."
        tempItem.ComboBoxItems.Item(1).Switch = "1"

        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 6

        MyListviewItemsStruct_.Item(2) = tempItem

        tempItem = New Form1.MyListviewItemStruct
        ' Four choices: Count 4 gives ReDim Item(3), and values 0 to 3 fill slots 0 to 3 in order.
        tempItem.Index = 3
        tempItem.NameText = "BootMethod"
        tempItem.Switch = "/bootmethod"
        tempItem.InputControlType = 5

        tempItem.ComboBoxItems.Count = 4
        ReDim tempItem.ComboBoxItems.Item(tempItem.ComboBoxItems.Count - 1)

        tempItem.ComboBoxItems.Item(0).NameText = "0-No source."
        tempItem.ComboBoxItems.Item(0).Switch = "0"

        tempItem.ComboBoxItems.Item(1).NameText = "1-Load BIND file in the DNS directory."
        tempItem.ComboBoxItems.Item(1).Switch = "1"

        tempItem.ComboBoxItems.Item(2).NameText = "2-Load from the registry."
        tempItem.ComboBoxItems.Item(2).Switch = "2"

        ' No field marks a default choice; only the label text says "(default)", and the default
        ' can sit in any slot.
        tempItem.ComboBoxItems.Item(3).NameText = "3-Load from Active Directory & the registry (default)."
        tempItem.ComboBoxItems.Item(3).Switch = "3"

        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 7

        MyListviewItemsStruct_.Item(3) = tempItem

        tempItem = New Form1.MyListviewItemStruct
        ' Two-choice entry with SyntaxID 8 (Index 4 + 4). Its default is in slot 0, but this is
        ' stated only in the label.
        tempItem.Index = 4
        tempItem.NameText = "DefaultAgingState"
        tempItem.Switch = "/defaultagingstate"
        tempItem.InputControlType = 5

        tempItem.ComboBoxItems.Count = 2
        ReDim tempItem.ComboBoxItems.Item(tempItem.ComboBoxItems.Count - 1)

        tempItem.ComboBoxItems.Item(0).NameText = "0-Disable scavenging (default)."
        tempItem.ComboBoxItems.Item(0).Switch = "0"

        tempItem.ComboBoxItems.Item(1).NameText = "1-Enable scavenging."
        tempItem.ComboBoxItems.Item(1).Switch = "1"


        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 8

        MyListviewItemsStruct_.Item(4) = tempItem

        tempItem = New Form1.MyListviewItemStruct
        ' DefaultNoRefreshInterval and the next entry, DefaultRefreshInterval, are typed-value
        ' entries with type 1 and no choice list, SyntaxID 9 and 10.
        tempItem.Index = 5
        tempItem.NameText = "DefaultNoRefreshInterval"
        tempItem.Switch = "/defaultnorefreshinterval"
        tempItem.InputControlType = 1
        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 9

        MyListviewItemsStruct_.Item(5) = tempItem

        tempItem = New Form1.MyListviewItemStruct
        tempItem.Index = 6
        tempItem.NameText = "DefaultRefreshInterval"
        tempItem.Switch = "/defaultrefreshinterval"
        tempItem.InputControlType = 1
        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 10

        MyListviewItemsStruct_.Item(6) = tempItem


        tempItem = New Form1.MyListviewItemStruct
        ' Two-choice entry; SyntaxID 11 = Index 7 + 4.
        tempItem.Index = 7
        tempItem.NameText = "DisableAutoReverseZones"
        tempItem.Switch = "/disableautoreversezones"
        tempItem.InputControlType = 5

        tempItem.ComboBoxItems.Count = 2
        ReDim tempItem.ComboBoxItems.Item(tempItem.ComboBoxItems.Count - 1)

        tempItem.ComboBoxItems.Item(0).NameText = "0-Enable creation of autoreverse zones (default)."
        tempItem.ComboBoxItems.Item(0).Switch = "0"

        tempItem.ComboBoxItems.Item(1).NameText = "1-Disable creation of autoreverse zones."
        tempItem.ComboBoxItems.Item(1).Switch = "1"

        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 11

        MyListviewItemsStruct_.Item(7) = tempItem

        tempItem = New Form1.MyListviewItemStruct
        ' Two-choice entry; the labels state the effect of each value, and neither is marked as
        ' the default.
        tempItem.Index = 8
        tempItem.NameText = "DisableNSRecordsAutoCreation"
        tempItem.Switch = "/disablensrecordsautocreation"
        tempItem.InputControlType = 5

        tempItem.ComboBoxItems.Count = 2
        ReDim tempItem.ComboBoxItems.Item(tempItem.ComboBoxItems.Count - 1)

        tempItem.ComboBoxItems.Item(0).NameText = "0-Automatically create NS records for zones hosted."
        tempItem.ComboBoxItems.Item(0).Switch = "0"

        tempItem.ComboBoxItems.Item(1).NameText = "1-Do not automatically create NS records for zones hosted"
        tempItem.ComboBoxItems.Item(1).Switch = "1"

        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 12

        MyListviewItemsStruct_.Item(8) = tempItem

        tempItem = New Form1.MyListviewItemStruct
        ' DSPollingInterval and the following DSTombstoneInterval take typed values and have no
        ' choice list.
        tempItem.Index = 9
        tempItem.NameText = "DSPollingInterval"
        tempItem.Switch = "/dspollinginterval"
        tempItem.InputControlType = 1
        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 13

        MyListviewItemsStruct_.Item(9) = tempItem

        tempItem = New Form1.MyListviewItemStruct
        tempItem.Index = 10
        tempItem.NameText = "DSTombstoneInterval"
        tempItem.Switch = "/dstombstoneinterval"
        tempItem.InputControlType = 1
        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 14

        MyListviewItemsStruct_.Item(10) = tempItem


        tempItem = New Form1.MyListviewItemStruct
        ' Typed-value entry; the switch text is the name in lower case with a leading slash.
        tempItem.Index = 11
        tempItem.NameText = "EDnsCacheTimeout"
        tempItem.Switch = "/ednscachetimeout"
        tempItem.InputControlType = 1
        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 15

        MyListviewItemsStruct_.Item(11) = tempItem

        tempItem = New Form1.MyListviewItemStruct
        ' Two-choice entry, SyntaxID 16.
        tempItem.Index = 12
        tempItem.NameText = "EnableEDnsProbes"
        tempItem.Switch = "/enableednsprobes"
        tempItem.InputControlType = 5

        tempItem.ComboBoxItems.Count = 2
        ReDim tempItem.ComboBoxItems.Item(tempItem.ComboBoxItems.Count - 1)

        tempItem.ComboBoxItems.Item(0).NameText = "0-Disable active support for EDnsProbes."
        tempItem.ComboBoxItems.Item(0).Switch = "0"

        tempItem.ComboBoxItems.Item(1).NameText = "1-Enable active support for EDnsProbes."
        tempItem.ComboBoxItems.Item(1).Switch = "1"

        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 16

        MyListviewItemsStruct_.Item(12) = tempItem


        tempItem = New Form1.MyListviewItemStruct
        ' Two-choice entry, SyntaxID 17; value 0 and value 1 are the only choices offered.
        tempItem.Index = 13
        tempItem.NameText = "EnableDNSSEC"
        tempItem.Switch = "/enablednssec"
        tempItem.InputControlType = 5

        tempItem.ComboBoxItems.Count = 2
        ReDim tempItem.ComboBoxItems.Item(tempItem.ComboBoxItems.Count - 1)

        tempItem.ComboBoxItems.Item(0).NameText = "0-Disable DNSSEC."
        tempItem.ComboBoxItems.Item(0).Switch = "0"

        tempItem.ComboBoxItems.Item(1).NameText = "1-Enable DNSSEC."
        tempItem.ComboBoxItems.Item(1).Switch = "1"

        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 17

        MyListviewItemsStruct_.Item(13) = tempItem

        tempItem = New Form1.MyListviewItemStruct
        ' Four choices, values 0 to 3; the default is the last slot, 3.
        tempItem.Index = 14
        tempItem.NameText = "EventLogLevel"
        tempItem.Switch = "/eventloglevel"
        tempItem.InputControlType = 5

        tempItem.ComboBoxItems.Count = 4
        ReDim tempItem.ComboBoxItems.Item(tempItem.ComboBoxItems.Count - 1)

        tempItem.ComboBoxItems.Item(0).NameText = "0-No Logging."
        tempItem.ComboBoxItems.Item(0).Switch = "0"

        tempItem.ComboBoxItems.Item(1).NameText = "1-Log only errors."
        tempItem.ComboBoxItems.Item(1).Switch = "1"

        tempItem.ComboBoxItems.Item(2).NameText = "2-Log only errors and warnings."
        tempItem.ComboBoxItems.Item(2).Switch = "2"

        tempItem.ComboBoxItems.Item(3).NameText = "3-Log errors, warnings, and informational events (default)."
        tempItem.ComboBoxItems.Item(3).Switch = "3"

        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 18

        MyListviewItemsStruct_.Item(14) = tempItem

        tempItem = New Form1.MyListviewItemStruct
        ' Two-choice entry whose default sits in slot 0.
        tempItem.Index = 15
        tempItem.NameText = "ForwardDelegations"
        tempItem.Switch = "/forwarddelegations"
        tempItem.InputControlType = 5

        tempItem.ComboBoxItems.Count = 2
        ReDim tempItem.ComboBoxItems.Item(tempItem.ComboBoxItems.Count - 1)

        tempItem.ComboBoxItems.Item(0).NameText = "0-Automatically send queries referring to delegated subzones to the appropriate subzone (default)."
        tempItem.ComboBoxItems.Item(0).Switch = "0"

        tempItem.ComboBoxItems.Item(1).NameText = "1-Forward queries referring to the delegated subzone to the existing forwarders."
        tempItem.ComboBoxItems.Item(1).Switch = "1"

        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 19

        MyListviewItemsStruct_.Item(15) = tempItem

        tempItem = New Form1.MyListviewItemStruct
        ' Typed-value entry with no choice list.
        tempItem.Index = 16
        tempItem.NameText = "ForwardingTimeout"
        tempItem.Switch = "/forwardingtimeout"
        tempItem.InputControlType = 1
        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 20

        MyListviewItemsStruct_.Item(16) = tempItem

        tempItem = New Form1.MyListviewItemStruct
        ' Two-choice entry; both labels describe what happens when the forwarder does not respond.
        tempItem.Index = 17
        tempItem.NameText = "IsSlave"
        tempItem.Switch = "/isslave"
        tempItem.InputControlType = 5

        tempItem.ComboBoxItems.Count = 2
        ReDim tempItem.ComboBoxItems.Item(tempItem.ComboBoxItems.Count - 1)

        tempItem.ComboBoxItems.Item(0).NameText = "0-No. If the forwarder does not respond, server attempts to resolve the query itself (default)."
        tempItem.ComboBoxItems.Item(0).Switch = "0"

        tempItem.ComboBoxItems.Item(1).NameText = "1-Yes. If the forwarder does not respond, server sends a failure to the resolver."
        tempItem.ComboBoxItems.Item(1).Switch = "1"

        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 21

        MyListviewItemsStruct_.Item(17) = tempItem

        tempItem = New Form1.MyListviewItemStruct
        ' Two-choice entry whose default is in slot 1, not slot 0.
        tempItem.Index = 18
        tempItem.NameText = "LocalNetPriority"
        tempItem.Switch = "/localnetpriority"
        tempItem.InputControlType = 5

        tempItem.ComboBoxItems.Count = 2
        ReDim tempItem.ComboBoxItems.Item(tempItem.ComboBoxItems.Count - 1)

        tempItem.ComboBoxItems.Item(0).NameText = "0-Return records in the order in which they are listed in the DNS database. "
        tempItem.ComboBoxItems.Item(0).Switch = "0"

        tempItem.ComboBoxItems.Item(1).NameText = "1-Return records that have similar IP network addresses first (default)."
        tempItem.ComboBoxItems.Item(1).Switch = "1"

        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 22

        MyListviewItemsStruct_.Item(18) = tempItem


        tempItem = New Form1.MyListviewItemStruct
        ' Display name and switch differ: LogFileMaximumSize maps to /logfilemaxsize.
        tempItem.Index = 19
        tempItem.NameText = "LogFileMaximumSize"
        tempItem.Switch = "/logfilemaxsize"
        tempItem.InputControlType = 1
        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 23

        MyListviewItemsStruct_.Item(19) = tempItem

        tempItem = New Form1.MyListviewItemStruct
        tempItem.Index = 20
        tempItem.NameText = "LogFilePath"
        tempItem.Switch = "/logfilepath"
        tempItem.InputControlType = 1
        ' LogFilePath is the only entry given a BrowseDialogType, here the folder browser; every
        ' other entry leaves it unset.
        tempItem.BrowseDialogType = BrowseDialogTypeEnum.FolderBrowserDialog
        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 24

        MyListviewItemsStruct_.Item(20) = tempItem

        tempItem = New Form1.MyListviewItemStruct
        ' Typed-value entry with no browse dialog and no choice list.
        tempItem.Index = 21
        tempItem.NameText = "LogIPFilterList"
        tempItem.Switch = "/logipfilterlist"
        tempItem.InputControlType = 1
        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 25

        MyListviewItemsStruct_.Item(21) = tempItem

        tempItem = New Form1.MyListviewItemStruct
        tempItem.Index = 22
        tempItem.NameText = "LogLevel"
        tempItem.Switch = "/loglevel"
        tempItem.InputControlType = 5

        ' LogLevel has 16 choices, so Count 16 gives ReDim Item(15). The values are hexadecimal
        ' text listed in ascending numeric order.
        tempItem.ComboBoxItems.Count = 16
        ReDim tempItem.ComboBoxItems.Item(tempItem.ComboBoxItems.Count - 1)

        tempItem.ComboBoxItems.Item(0).NameText = "0x0-Do not create log (default)."
        tempItem.ComboBoxItems.Item(0).Switch = "0x0"


        tempItem.ComboBoxItems.Item(1).NameText = "0x1-Log queries."
        tempItem.ComboBoxItems.Item(1).Switch = "0x1"

        tempItem.ComboBoxItems.Item(2).NameText = "0x10-Log notifications."
        tempItem.ComboBoxItems.Item(2).Switch = "0x10"

        tempItem.ComboBoxItems.Item(3).NameText = "0x20-Log updates."
        tempItem.ComboBoxItems.Item(3).Switch = "0x20"

        ' Combined values such as 0xFE here and 0xFFFF below appear as entries of their own beside
        ' the single values.
        tempItem.ComboBoxItems.Item(4).NameText = "0xFE-Log non-queries."
        tempItem.ComboBoxItems.Item(4).Switch = "0xFE"

        tempItem.ComboBoxItems.Item(5).NameText = "0x100-Log question transactions"
        tempItem.ComboBoxItems.Item(5).Switch = "0x100"

        tempItem.ComboBoxItems.Item(6).NameText = "0x200-Log answers."
        tempItem.ComboBoxItems.Item(6).Switch = "0x200"

        tempItem.ComboBoxItems.Item(7).NameText = "0x1000-Log send packets."
        tempItem.ComboBoxItems.Item(7).Switch = "0x1000"

        tempItem.ComboBoxItems.Item(8).NameText = "0x2000-Log receive packets."
        tempItem.ComboBoxItems.Item(8).Switch = "0x2000"

        tempItem.ComboBoxItems.Item(9).NameText = "0x4000-Log UDP packets."
        tempItem.ComboBoxItems.Item(9).Switch = "0x4000"

        tempItem.ComboBoxItems.Item(10).NameText = "0x8000-Log TCP packets."
        tempItem.ComboBoxItems.Item(10).Switch = "0x8000"

        tempItem.ComboBoxItems.Item(11).NameText = "0xFFFF-Log all packets."
        tempItem.ComboBoxItems.Item(11).Switch = "0xFFFF"

        tempItem.ComboBoxItems.Item(12).NameText = "0x10000-Log Active Directory write transactions."
        tempItem.ComboBoxItems.Item(12).Switch = "0x10000"

        tempItem.ComboBoxItems.Item(13).NameText = "0x20000-Log Active Directory update transactions."
        tempItem.ComboBoxItems.Item(13).Switch = "0x20000"

        tempItem.ComboBoxItems.Item(14).NameText = "0x1000000-Log full packets."
        tempItem.ComboBoxItems.Item(14).Switch = "0x1000000"

        tempItem.ComboBoxItems.Item(15).NameText = "0x80000000-Log write-through transactions."
        ' 0x80000000 stays a string. As a signed 32-bit Integer it would exceed the maximum of
        ' 2147483647, but no numeric conversion happens here.
        tempItem.ComboBoxItems.Item(15).Switch = "0x80000000"

        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 26
        MyListviewItemsStruct_.Item(22) = tempItem

        tempItem = New Form1.MyListviewItemStruct
        tempItem.Index = 23
        ' Display name and switch differ: MaximumCacheSize maps to /maxcachesize.
        tempItem.NameText = "MaximumCacheSize"
        tempItem.Switch = "/maxcachesize"
        tempItem.InputControlType = 1
        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 27

        MyListviewItemsStruct_.Item(23) = tempItem

        tempItem = New Form1.MyListviewItemStruct
        tempItem.Index = 24
        ' MaximumCacheTTL and the next entry, MaximumNegativeCacheTTL, are typed-value entries
        ' with SyntaxID 28 and 29.
        tempItem.NameText = "MaximumCacheTTL"
        tempItem.Switch = "/maxcachettl"
        tempItem.InputControlType = 1
        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 28

        MyListviewItemsStruct_.Item(24) = tempItem

        tempItem = New Form1.MyListviewItemStruct
        tempItem.Index = 25
        tempItem.NameText = "MaximumNegativeCacheTTL"
        tempItem.Switch = "/maxnegativecachettl"
        tempItem.InputControlType = 1
        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 29

        MyListviewItemsStruct_.Item(25) = tempItem

        tempItem = New Form1.MyListviewItemStruct
        tempItem.Index = 26
        tempItem.NameText = "NameCheckFlag"
        tempItem.Switch = "/namecheckflag"
        tempItem.InputControlType = 5
        ' Four choices, values 0 to 3; the default is in slot 2.
        tempItem.ComboBoxItems.Count = 4
        ReDim tempItem.ComboBoxItems.Item(tempItem.ComboBoxItems.Count - 1)
        tempItem.ComboBoxItems.Item(0).NameText = "0-Use ANSI characters that comply with IETF RFCs."
        tempItem.ComboBoxItems.Item(0).Switch = "0"

        tempItem.ComboBoxItems.Item(1).NameText = "1-Use ANSI characters that do not comply with IETF RFCs."
        tempItem.ComboBoxItems.Item(1).Switch = "1"

        tempItem.ComboBoxItems.Item(2).NameText = "2-Use multibyte UTF8 characters (default)."
        tempItem.ComboBoxItems.Item(2).Switch = "2"

        tempItem.ComboBoxItems.Item(3).NameText = "3-Use all characters."
        tempItem.ComboBoxItems.Item(3).Switch = "3"

        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 30

        MyListviewItemsStruct_.Item(26) = tempItem

        tempItem = New Form1.MyListviewItemStruct
        ' Two-choice entry with SyntaxID 31; its default is in slot 0.
        tempItem.Index = 27
        tempItem.NameText = "NoRecursion"
        tempItem.Switch = "/norecursion"
        tempItem.InputControlType = 5

        tempItem.ComboBoxItems.Count = 2
        ReDim tempItem.ComboBoxItems.Item(tempItem.ComboBoxItems.Count - 1)

        tempItem.ComboBoxItems.Item(0).NameText = "0-Perform recursive resolution if requested (default). "
        tempItem.ComboBoxItems.Item(0).Switch = "0"

        tempItem.ComboBoxItems.Item(1).NameText = "1-Do not perform recursive resolution."
        tempItem.ComboBoxItems.Item(1).Switch = "1"

        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 31

        MyListviewItemsStruct_.Item(27) = tempItem

        tempItem = New Form1.MyListviewItemStruct
        ' RecursionRetry and the next entry, RecursionTimeout, take typed values and have no
        ' choice list.
        tempItem.Index = 28
        tempItem.NameText = "RecursionRetry"
        tempItem.Switch = "/recursionretry"
        tempItem.InputControlType = 1
        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 32

        MyListviewItemsStruct_.Item(28) = tempItem

        tempItem = New Form1.MyListviewItemStruct
        tempItem.Index = 29
        tempItem.NameText = "RecursionTimeout"
        tempItem.Switch = "/recursiontimeout"
        tempItem.InputControlType = 1
        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 33

        MyListviewItemsStruct_.Item(29) = tempItem

        tempItem = New Form1.MyListviewItemStruct
        ' Two-choice entry whose default, value 1, is in slot 1.
        tempItem.Index = 30
        tempItem.NameText = "RoundRobin"
        tempItem.Switch = "/roundrobin"
        tempItem.InputControlType = 5

        tempItem.ComboBoxItems.Count = 2
        ReDim tempItem.ComboBoxItems.Item(tempItem.ComboBoxItems.Count - 1)

        tempItem.ComboBoxItems.Item(0).NameText = "0-Disable "
        tempItem.ComboBoxItems.Item(0).Switch = "0"

        tempItem.ComboBoxItems.Item(1).NameText = "1-Enable (default)"
        tempItem.ComboBoxItems.Item(1).Switch = "1"

        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 34

        MyListviewItemsStruct_.Item(30) = tempItem

        tempItem = New Form1.MyListviewItemStruct
        tempItem.Index = 31
        tempItem.NameText = "RPCProtocol"
        tempItem.Switch = "/rpcprotocol"
        tempItem.InputControlType = 5

        ' Five choices: Count 5 gives ReDim Item(4), and values 0 to 4 are in order with the
        ' default last.
        tempItem.ComboBoxItems.Count = 5
        ReDim tempItem.ComboBoxItems.Item(tempItem.ComboBoxItems.Count - 1)

        tempItem.ComboBoxItems.Item(0).NameText = "0-Disable RPC for DNS."
        tempItem.ComboBoxItems.Item(0).Switch = "0"

        tempItem.ComboBoxItems.Item(1).NameText = "1-Use TCP/IP."
        tempItem.ComboBoxItems.Item(1).Switch = "1"

        tempItem.ComboBoxItems.Item(2).NameText = "2-Use named pipes."
        tempItem.ComboBoxItems.Item(2).Switch = "2"

        tempItem.ComboBoxItems.Item(3).NameText = "3-Use LPC."
        tempItem.ComboBoxItems.Item(3).Switch = "3"


        tempItem.ComboBoxItems.Item(4).NameText = "4-Use all protocols (default)."
        tempItem.ComboBoxItems.Item(4).Switch = "4"

        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 35

        MyListviewItemsStruct_.Item(31) = tempItem

        tempItem = New Form1.MyListviewItemStruct
        ' Typed-value entry, SyntaxID 36.
        tempItem.Index = 32
        tempItem.NameText = "ScavengingInterval"
        tempItem.Switch = "/scavenginginterval"
        tempItem.InputControlType = 1
        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 36

        MyListviewItemsStruct_.Item(32) = tempItem

        tempItem = New Form1.MyListviewItemStruct
        ' Two-choice entry whose default is in slot 0.
        tempItem.Index = 33
        tempItem.NameText = "SecureResponses"
        tempItem.Switch = "/secureresponses"
        tempItem.InputControlType = 5

        tempItem.ComboBoxItems.Count = 2
        ReDim tempItem.ComboBoxItems.Item(tempItem.ComboBoxItems.Count - 1)

        tempItem.ComboBoxItems.Item(0).NameText = "0-Save all name query responses to cache (default)."
        tempItem.ComboBoxItems.Item(0).Switch = "0"


        tempItem.ComboBoxItems.Item(1).NameText = "1-Save only records belonging to same DNS subtree to cache."
        tempItem.ComboBoxItems.Item(1).Switch = "1"

        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 37

        MyListviewItemsStruct_.Item(33) = tempItem

        tempItem = New Form1.MyListviewItemStruct
        tempItem.Index = 34
        ' Typed-value entry; the value is typed rather than picked from a list.
        tempItem.NameText = "SendPort"
        tempItem.Switch = "/sendport"
        tempItem.InputControlType = 1
        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 38

        MyListviewItemsStruct_.Item(34) = tempItem

        tempItem = New Form1.MyListviewItemStruct
        ' Two-choice entry with SyntaxID 39; the default is in slot 0.
        tempItem.Index = 35
        tempItem.NameText = "StrictFileParsing"
        tempItem.Switch = "/strictfileparsing"
        tempItem.InputControlType = 5

        tempItem.ComboBoxItems.Count = 2
        ReDim tempItem.ComboBoxItems.Item(tempItem.ComboBoxItems.Count - 1)

        tempItem.ComboBoxItems.Item(0).NameText = "0-Continue to load on errors (default)."
        tempItem.ComboBoxItems.Item(0).Switch = "0"


        tempItem.ComboBoxItems.Item(1).NameText = "1-Stop loading on error."
        tempItem.ComboBoxItems.Item(1).Switch = "1"

        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 39

        MyListviewItemsStruct_.Item(35) = tempItem

        tempItem = New Form1.MyListviewItemStruct
        tempItem.Index = 36
        tempItem.NameText = "TransferConnectionTimeout"
        ' Display name and switch differ widely here: TransferConnectionTimeout maps to
        ' /xfrconnecttimeout.
        tempItem.Switch = "/xfrconnecttimeout"
        tempItem.InputControlType = 1
        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 40

        MyListviewItemsStruct_.Item(36) = tempItem

        tempItem = New Form1.MyListviewItemStruct
        tempItem.Index = 37
        tempItem.NameText = "UpdateOptions"
        tempItem.Switch = "/updateoptions"
        tempItem.InputControlType = 5

        ' UpdateOptions has 12 choices, so Count 12 gives ReDim Item(11). The values are
        ' hexadecimal text in ascending order, with the combined value 0x30F listed as an entry of
        ' its own.
        tempItem.ComboBoxItems.Count = 12
        ReDim tempItem.ComboBoxItems.Item(tempItem.ComboBoxItems.Count - 1)

        tempItem.ComboBoxItems.Item(0).NameText = "0x0-Do not restrict any record types."
        tempItem.ComboBoxItems.Item(0).Switch = "0x0"


        tempItem.ComboBoxItems.Item(1).NameText = "0x1-Exclude SOA (Start of Authority) records."
        tempItem.ComboBoxItems.Item(1).Switch = "0x1"


        tempItem.ComboBoxItems.Item(2).NameText = "0x2-Exclude NS (name server) records."
        tempItem.ComboBoxItems.Item(2).Switch = "0x2"

        tempItem.ComboBoxItems.Item(3).NameText = "0x4-Exclude delegation NS records."
        tempItem.ComboBoxItems.Item(3).Switch = "0x4"

        tempItem.ComboBoxItems.Item(4).NameText = "0x8-Exclude server host records."
        tempItem.ComboBoxItems.Item(4).Switch = "0x8"

        tempItem.ComboBoxItems.Item(5).NameText = "0x100-On secure dynamic updates, exclude SOA records."
        tempItem.ComboBoxItems.Item(5).Switch = "0x100"

        tempItem.ComboBoxItems.Item(6).NameText = "0x200-On secure dynamic updates, exclude root NS records."
        tempItem.ComboBoxItems.Item(6).Switch = "0x200"

        tempItem.ComboBoxItems.Item(7).NameText = "0x30F-On standard updates, exclude NS, SOA, & server host records. On secure dynamic update, excludes root NS and SOA records. Allows delegations and server host updates."
        tempItem.ComboBoxItems.Item(7).Switch = "0x30F"

        tempItem.ComboBoxItems.Item(8).NameText = "0x400-On secure dynamic updates, exclude delegation NS records."
        tempItem.ComboBoxItems.Item(8).Switch = "0x400"

        tempItem.ComboBoxItems.Item(9).NameText = "0x800-On secure dynamic updates, exclude server host records."
        tempItem.ComboBoxItems.Item(9).Switch = "0x800"

        tempItem.ComboBoxItems.Item(10).NameText = "0x1000000-Exclude DS records."
        tempItem.ComboBoxItems.Item(10).Switch = "0x1000000"

        ' The top value is kept as a string, just as in LogLevel, so its size never meets an
        ' Integer conversion here.
        tempItem.ComboBoxItems.Item(11).NameText = "0x80000000-Disable DNS dynamic update."
        tempItem.ComboBoxItems.Item(11).Switch = "0x80000000"

        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 41

        MyListviewItemsStruct_.Item(37) = tempItem

        tempItem = New Form1.MyListviewItemStruct
        tempItem.Index = 38
        tempItem.NameText = "WriteAuthorityNameServer"
        ' Display name and switch differ: WriteAuthorityNameServer maps to /writeauthorityns.
        tempItem.Switch = "/writeauthorityns"
        tempItem.InputControlType = 5

        tempItem.ComboBoxItems.Count = 2
        ReDim tempItem.ComboBoxItems.Item(tempItem.ComboBoxItems.Count - 1)

        tempItem.ComboBoxItems.Item(0).NameText = "0-Write NS records in Authority section of referrals only (default)."
        tempItem.ComboBoxItems.Item(0).Switch = "0"

        tempItem.ComboBoxItems.Item(1).NameText = "1-Write NS records in Authority section of all successful authoritative responses."
        tempItem.ComboBoxItems.Item(1).Switch = "1"


        tempItem.ExclusiveToAll = True
        tempItem.PermanentBgColor = structures.globalItemGroup_1_BackgroundColoR_
        tempItem.SyntaxID = 42

        MyListviewItemsStruct_.Item(38) = tempItem

        tempItem = New Form1.MyListviewItemStruct
        ' The help entry differs from the option entries. It sets no InputControlType and no
        ' ExclusiveToAll, uses its own background colour, and sets IsHelpItem and
        ' ExecuteOnDBLClick. It occupies the last slot, 39 = Count - 1.
        tempItem.Index = 39
        tempItem.NameText = "Help"
        tempItem.Switch = "/?"
        tempItem.ExecuteOnDBLClick = True
        tempItem.PermanentBgColor = structures.globalHelpItemBackgroundColor_
        tempItem.IsHelpItem = True
        tempItem.SyntaxID = 43

        MyListviewItemsStruct_.Item(39) = tempItem

        ' By this point every slot from 0 to 39 has been assigned, and CurrentlySelectedItem is
        ' still -1.
        Return MyListviewItemsStruct_

    End Function
End Module
