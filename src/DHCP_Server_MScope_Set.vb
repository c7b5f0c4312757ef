' Builds the Set command group at node 7/1/2/6/4 of the shared NetCommandsVirtualListviewTree_ by
' writing into that node directly, giving it seven entries, each with a label, a SyntaxID and an
' Index equal to its array slot. Child groups are attached in two ways. The Comment, Lease, MScope
' and Name initializers are called only for their side effects, and their return values are
' dropped. The ScopeLife, State and TTL initializers build a group locally and return it, and the
' result is stored in the entry's SubListviewItems. The Name initializer writes into this node's
' item array at a fixed slot, so that array must be allocated before it runs, and reallocating it
' afterwards would wipe those children.
Option Compare Text
Imports CommandXpress.Form1

Module DHCP_Server_MScope_Set

    ''' <summary>
    ''' Fills the level 3 Set group in place inside NetCommandsVirtualListviewTree_ at path
    ''' 7/1/2/6/4 instead of building a local struct. Nothing is assigned to the function result.
    ''' </summary>
    Function InitializeNetshDHCPServerMScopeSetData() As MyListviewItemsStruct
        ' -----------------------------------
        ' Initialize struct for item level 3
        ' -----------------------------------
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item = New MyListviewItemStruct(6) {}
        ' Keep Count in step with the array allocated just above: a bound of 6 makes slots 0
        ' through 6, which is seven entries, and each of those seven slots is filled below.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Count = 7
        ' True at this level, while the Name, ScopeLife, State and TTL child groups each set it
        ' False.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.ExtractDataOfSelectedItemOnly = True ' Specifies we want to capture the data part of the selected item only, if any.
        ' -1 means nothing in this group is selected yet. It cannot clash with a real entry,
        ' because every entry here uses an index from 0 to 6.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.CurrentlySelectedItem = -1
        ' The child groups reuse this text with their own suffix, such as "Netsh DHCP Server
        ' MScope Set Name" or "... Set TTL". ScopeLife's group sets no ParentName at all.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.ParentName = "Netsh DHCP Server MScope Set" ' Used as flag to recognize group.
        '------------------------------------------------------------------
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(0).NameText = "Comment"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(0).Switch = "comment"
        ' Every entry in this group uses SyntaxID 7 except MScope, which uses 6. The leaf items in
        ' the child groups use 8 for inputs and 9 for Help.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(0).SyntaxID = 7
        ' Index always repeats the array slot. Inserting or reordering an entry means shifting
        ' both the slot and the Index of every later entry, and also the fixed paths used by
        ' initializers that write in place.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(0).Index = 0
        ' Used as flag to recognize item.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(0).ExecuteOnDBLClick = True ' Execute item command in listview on double click
        ' =================================
        InitializeNetshDHCPServerMScopeSetCommentData()
        ' =================================
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(1).NameText = "Lease"
        ' Comment, above, is the only entry at this level marked to execute on double-click. Lease
        ' and the entries after it leave that flag at its default.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(1).Switch = "lease"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(1).SyntaxID = 7
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(1).Index = 1
        ' Used as flag to recognize item.
        ' =================================
        InitializeNetshDHCPServerMScopeSetLeaseData()
        ' =================================
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(2).NameText = "MScope"
        ' MScope is the only entry here that sets no Switch, so its Switch keeps the default of
        ' the freshly allocated slot.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(2).SyntaxID = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(2).Index = 2
        ' Used as flag to recognize item.
        ' =================================
        InitializeNetshDHCPServerMScopeSetMScopeData()
        ' =================================
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(3).NameText = "Name"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(3).Switch = "name"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(3).SyntaxID = 7
        ' InitializeNetshDHCPServerMScopeSetNameData, called next, writes its children into the
        ' fixed path ending in Item(3). So this entry must stay in slot 3, and the seven-slot
        ' array must already exist when that call runs. The function's return value is ignored.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(3).Index = 3
        ' Used as flag to recognize item.
        ' =================================
        InitializeNetshDHCPServerMScopeSetNameData()
        ' =================================
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(4).NameText = "ScopeLife"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(4).Switch = "scopelife"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(4).SyntaxID = 7
        ' From here on, each child group is built locally and returned, then stored in this
        ' entry's SubListviewItems. These initializers therefore do not depend on which slot their
        ' entry occupies.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(4).Index = 4
        ' Used as flag to recognize item.
        ' =================================
        ' Add child items
        ' =================================
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(4).SubListviewItems = InitializeNetshDHCPServerMScopeSetScopeLifeData()

        ' =================================
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(5).NameText = "State"
        ' State's child group offers a fixed combo-box choice instead of free text.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(5).Switch = "state"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(5).SyntaxID = 7
        ' The returned group replaces whatever SubListviewItems slot 5 held, so calling this
        ' initializer again resets the State choices.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(5).Index = 5
        ' Used as flag to recognize item.
        ' =================================
        ' Add child items
        ' =================================
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(5).SubListviewItems = InitializeNetshDHCPServerMScopeSetStateData()
        ' =================================
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(6).NameText = "TTL"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(6).Switch = "ttl"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(6).SyntaxID = 7
        ' TTL is the last slot, index 6, which matches the bound of 6 used when the array was
        ' allocated. A new entry would need a larger bound and a Count of 8.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(6).Index = 6
        ' Used as flag to recognize item.
        ' =================================
        ' Add child items
        ' =================================
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(6).SubListviewItems.Item(4).SubListviewItems.Item(6).SubListviewItems = InitializeNetshDHCPServerMScopeSetTTLData()

    End Function


End Module
