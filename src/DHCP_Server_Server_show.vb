''' <summary>
''' Builds one level of a command menu inside the shared NetCommandsVirtualListviewTree_ structure.
''' It sizes the child array of a fixed node and sets that node's list-wide flags. It then writes
''' one entry per DHCP server show command, giving each a display label, a command token in Switch,
''' a syntax number and its own slot index. Control runs straight through without branching, and the
''' only outward calls go to the optiondef and optionvalue modules, which run in the middle of the
''' fill right after their parent entries are written. The tree is global state, so running the
''' routine again rebuilds this level from scratch.
''' </summary>
Module DHCP_Server_Server_show

    ''' <summary>
    ''' Fills the node reached through Item(7), Item(1), Item(2) and Item(9) of
    ''' NetCommandsVirtualListviewTree_ with the 19 DHCP server "show" commands. It also triggers
    ''' the sub-menus for OptionDefinition and OptionValue. All work is done on that shared tree in
    ''' place.
    ''' </summary>
    Public Function InitializeNetshDHCPServerServershowData() As Form1.MyListviewItemsStruct


        ' ReDim takes an upper bound, not a length, so a bound of 18 gives slots 0 through 18,
        ' which are the 19 entries filled below. Without Preserve it also discards any children
        ' the node already had, so a second call starts from an empty level instead of adding
        ' duplicates. Adding a command means raising this bound, the Count below and the last
        ' Index together.
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(18)
        ' Count is stored apart from the array and must equal the ReDim bound plus one, here 18 +
        ' 1 = 19. If it were smaller, trailing entries such as Version in slot 18 would fall
        ' outside the count. If it were larger, it would name slots that do not exist.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Count = 19
        ' This flag is set on the list, not on any single entry, so it covers every command on
        ' this level, including the two that lead on to further sub-menus.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        ' The value -1 lies outside the valid slot range of 0 to 18, so the level starts with no
        ' entry marked as selected. Anything reading this value has to treat a negative number as
        ' no selection before using it as an index.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.CurrentlySelectedItem = -1

        ' ParentName labels this level as a whole and is separate from the NameText carried by
        ' each child entry below.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.ParentName = "Netsh DHCP Server Show"

        '<All>
        ' all
        ' auditlog
        ' bindings
        ' class
        ' detectconflictretry
        ' dnsconfig
        ' dnscredentials
        ' mibinfo
        ' mscope
        ' optiondef
        ' optionvalue
        ' scope
        ' superscope
        ' server
        ' dbproperties
        ' serverstatus
        ' userclass
        ' vendorclass
        ' version

        ' 19 items

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(0).NameText = "All"
        ' Switch holds the lowercase command token and NameText holds the capitalised label.
        ' Keeping them apart lets the shown text differ from the token, as it does for
        ' DetectConfRetry further down.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(0).Switch = "all"
        ' All 19 entries on this level carry SyntaxID 5, the two sub-menu entries included, so on
        ' this level the value does not tell leaves apart from branches.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(0).SyntaxID = 5
        ' Index repeats the slot number: All sits in slot 0 with Index 0, and Version sits in slot
        ' 18 with Index 18. Inserting an entry in the middle means moving every later entry up one
        ' slot and raising its Index by one, so that slot and Index stay equal.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(0).Index = 0
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(0).ExecuteOnDBLClick = True
        ' IsLeaf is set on every entry without a sub-menu. Only OptionDefinition and OptionValue
        ' leave it unset.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(0).IsLeaf = True

        ' AuditLog and the single-token entries after it repeat the same set of assignments. Only
        ' NameText, Switch and Index vary between them.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(1).NameText = "AuditLog"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(1).Switch = "auditlog"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(1).SyntaxID = 5
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(1).Index = 1
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(1).IsLeaf = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(1).ExecuteOnDBLClick = True

        ' Bindings, like every leaf on this level, has ExecuteOnDBLClick set to True, so
        ' double-click execution is enabled for it.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(2).NameText = "Bindings"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(2).Switch = "bindings"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(2).SyntaxID = 5
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(2).Index = 2
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(2).IsLeaf = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(2).ExecuteOnDBLClick = True

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(3).NameText = "Class"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(3).Switch = "class"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(3).SyntaxID = 5
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(3).Index = 3
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(3).IsLeaf = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(3).ExecuteOnDBLClick = True

        ' The label is shortened to DetectConfRetry while the Switch below keeps the full
        ' detectconflictretry token, so searching by label will not match the command word.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(4).NameText = "DetectConfRetry"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(4).Switch = "detectconflictretry"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(4).SyntaxID = 5
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(4).Index = 4
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(4).IsLeaf = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(4).ExecuteOnDBLClick = True

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(5).NameText = "DNSConfig"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(5).Switch = "dnsconfig"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(5).SyntaxID = 5
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(5).Index = 5
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(5).IsLeaf = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(5).ExecuteOnDBLClick = True

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(6).NameText = "DNSCredentials"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(6).Switch = "dnscredentials"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(6).SyntaxID = 5
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(6).Index = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(6).IsLeaf = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(6).ExecuteOnDBLClick = True

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(7).NameText = "MIBInfo"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(7).Switch = "mibinfo"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(7).SyntaxID = 5
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(7).Index = 7
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(7).IsLeaf = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(7).ExecuteOnDBLClick = True

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(8).NameText = "MScope"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(8).Switch = "mscope"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(8).SyntaxID = 5
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(8).Index = 8
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(8).IsLeaf = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(8).ExecuteOnDBLClick = True

        ' OptionDefinition is one of the two entries on this level that head a further list. It
        ' gets no IsLeaf assignment, unlike its leaf siblings.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(9).NameText = "OptionDefinition"
        ' The token here is the short form optiondef, while the label spells the word out in full.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(9).Switch = "optiondef"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(9).SyntaxID = 5
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(9).Index = 9
        ' Double-click execution is enabled on this entry even though it also heads a sub-menu, so
        ' both behaviours are configured on the same item.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(9).ExecuteOnDBLClick = True

        ' The sub-menu module is called only after the ReDim has created slot 9 and its fields are
        ' set. If it ran before the ReDim, anything it stored beneath this level would be
        ' discarded when the array is replaced.
        DHCP_Server_Server_show_optiondef.InitializeNetshDHCPServerServerShowOptionDefData()

        ' OptionValue in slot 10 follows the same pattern as OptionDefinition: it gets no IsLeaf,
        ' and its sub-menu is filled by the call that follows once its fields are set.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(10).NameText = "OptionValue"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(10).Switch = "optionvalue"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(10).SyntaxID = 5
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(10).Index = 10
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(10).ExecuteOnDBLClick = True

        ' The second sub-menu is filled between slots 10 and 11, so the remaining leaf entries are
        ' written after it returns. The two sub-menu calls run in the same order as their parent
        ' slots.
        DHCP_Server_Server_show_optionvalue.InitializeNetshDHCPServerServerShowOptionValueData()

        ' Scope resumes the plain leaf pattern. From here to the end, every entry sets both IsLeaf
        ' and ExecuteOnDBLClick to True.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(11).NameText = "Scope"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(11).Switch = "scope"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(11).SyntaxID = 5
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(11).Index = 11
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(11).IsLeaf = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(11).ExecuteOnDBLClick = True

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(12).NameText = "SuperScope"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(12).Switch = "superscope"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(12).SyntaxID = 5
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(12).Index = 12
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(12).IsLeaf = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(12).ExecuteOnDBLClick = True

        ' Server sits between SuperScope and DBProperties, which matches its place in the list
        ' comment above. Slot order follows that list rather than the alphabet.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(13).NameText = "Server"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(13).Switch = "server"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(13).SyntaxID = 5
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(13).Index = 13
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(13).IsLeaf = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(13).ExecuteOnDBLClick = True

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(14).NameText = "DBProperties"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(14).Switch = "dbproperties"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(14).SyntaxID = 5
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(14).Index = 14
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(14).IsLeaf = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(14).ExecuteOnDBLClick = True

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(15).NameText = "ServerStatus"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(15).Switch = "serverstatus"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(15).SyntaxID = 5
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(15).Index = 15
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(15).IsLeaf = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(15).ExecuteOnDBLClick = True

        ' UserClass and VendorClass in slots 16 and 17 are commands separate from Class in slot 3,
        ' and each has its own token.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(16).NameText = "UserClass"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(16).Switch = "userclass"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(16).SyntaxID = 5
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(16).Index = 16
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(16).IsLeaf = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(16).ExecuteOnDBLClick = True

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(17).NameText = "VendorClass"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(17).Switch = "vendorclass"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(17).SyntaxID = 5
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(17).Index = 17
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(17).IsLeaf = True
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(17).ExecuteOnDBLClick = True

        ' Version takes slot 18, the last slot the ReDim bound allows. Assigning to slot 19 would
        ' fail with an index out of range until the bound and Count at the top are raised as well.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(18).NameText = "Version"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(18).Switch = "version"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(18).SyntaxID = 5
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(18).Index = 18
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(18).IsLeaf = True
        ' After this last assignment the level holds 19 filled entries: 17 marked as leaves (slots
        ' 0 to 8 and 11 to 18) and 2 leading to sub-menus (slots 9 and 10).
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(9).SubListviewItems.Item(18).ExecuteOnDBLClick = True

    End Function


End Module
