' Builds the seven-entry "Netsh DHCP Server Scope Set" submenu inside the shared
' NetCommandsVirtualListviewTree_, at path 7/1/2/7/4. For each entry it sets the display name, the
' netsh switch and a SyntaxID, then calls that entry's own routine to fill its child list. Those
' child routines write in place into Item(0) to Item(6) of the array sized here, so the ReDim must
' come before any of them runs. Option Compare Text makes string comparisons in this module
' case-insensitive.
Option Compare Text

Module DHCP_Server_Scope_Set


    ''' <summary>
    ''' Works only by side effect on the shared tree and sets no return value. It indexes straight
    ''' into levels 7, 1, 2, 7 and 4, so those must already exist when this runs.
    ''' </summary>
    Function InitializeNetshDHCPServerScopeSetData() As Form1.MyListviewItemsStruct


        '--------------- [ Netsh DHCP Server Scope Set ] SUBMENU --------------
        'We're currently at this Level. Initialize the submenu of this dropdown item
        '===Make a Redim here so that we dont repeatedly redim in every child proc if we add a new child proc
        ReDim NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(6)
        ' The ReDim above gives an upper bound of 6, so seven slots from 0 to 6, which matches
        ' Count = 7. Adding a child routine means raising both values together.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Count = 7
        'whether to extract the whole branch or just the selected item
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.ExtractDataOfSelectedItemOnly = True
        'Init the selected item so that we can backtrack later
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.CurrentlySelectedItem = -1 'not yet selected in the App
        ' This label lets the list identify itself when the app backtracks from a selected item.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.ParentName = "Netsh DHCP Server Scope Set"

        ' Comment is the only entry at this level given ExecuteOnDBLClick. Double-clicking it runs
        ' the command at once instead of only opening its child list.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(0).NameText = "Comment"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(0).Switch = "comment"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(0).SyntaxID = 7
        ' Each entry's Index equals its array slot, for example Name at slot 1 has Index 1. Keep
        ' the two equal if entries are reordered.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(0).Index = 0
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(0).ExecuteOnDBLClick = True
        ' Fills Item(0).SubListviewItems. It relies on the ReDim above having already created slot
        ' 0.
        InitializeNetshDHCPServerScopeSetCommentData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).NameText = "Name"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).Switch = "name"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).SyntaxID = 7
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(1).Index = 1
        InitializeNetshDHCPServerScopeSetNameData()

        ' The display text and the switch differ only in letter case here. Under Option Compare
        ' Text they would compare as equal.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(2).NameText = "OptionValue"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(2).Switch = "optionvalue"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(2).SyntaxID = 7
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(2).Index = 2
        InitializeNetshDHCPServerScopeSetOptionValueData()

        ' The display text is the short "ResOptValue", while the switch sent to netsh is the full
        ' word "reservedoptionvalue".
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(3).NameText = "ResOptValue"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(3).Switch = "reservedoptionvalue"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(3).SyntaxID = 7
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(3).Index = 3
        InitializeNetshDHCPServerScopeSetReservedOptionValueData()

        ' Scope is the one entry here with no Switch set, and it uses SyntaxID 6 where the others
        ' use 7.
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(4).NameText = "Scope"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(4).SyntaxID = 6
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(4).Index = 4
        InitializeNetshDHCPServerScopeSetScopeData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(5).NameText = "State"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(5).Switch = "state"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(5).SyntaxID = 7
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(5).Index = 5
        ' Fills slot 5 with two child items. The first is a required combobox whose switches are
        ' "0" to "3", covering deactivate or activate, each optionally marked as switched. The
        ' second is a Help item sending "/?".
        InitializeNetshDHCPServerScopeSetStateData()

        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(6).NameText = "Superscope"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(6).Switch = "superscope"
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(6).SyntaxID = 7
        NetCommandsVirtualListviewTree_.Item(7).SubListviewItems.Item(1).SubListviewItems.Item(2).SubListviewItems.Item(7).SubListviewItems.Item(4).SubListviewItems.Item(6).Index = 6
        ' Fills slot 6 with three child items: a required SuperscopeName text box, a required
        ' State combobox with switches "0" and "1", and a Help item. Slot 6 is the last index the
        ' ReDim above allows.
        InitializeNetshDHCPServerScopeSetSuperscopeData()
    End Function


End Module
